''' <summary>
''' Describes one enumerated domain value of an attribute: the value, its definition and the
''' definition's source, with a collection for further nested attributes. Duplicate copies only the
''' three strings, so the copy starts with its own empty MoreAttributes collection. Clear blanks the
''' strings and empties the current collection in place.
''' </summary>
Public Class AttribDomain_Enum

    'properties of an attribute domain values enumerated
    Private sEDValue As String = ""
    Private sEDVDef As String = ""
    Private sEDVDefSource As String = ""

    ''' <summary>
    ''' Clear empties this object rather than replacing it, so a collection handed in through
    ''' MoreAttributes is also emptied for its other holders.
    ''' </summary>
    Private cMoreAttribs As New Collection

    Public Function Duplicate() As AttribDomain_Enum
        Dim oEnum As New AttribDomain_Enum
        oEnum.DomainValue = Me.sEDValue
        oEnum.ValueDef = Me.sEDVDef
        oEnum.DefSource = Me.sEDVDefSource

        Return oEnum
    End Function

    Public Sub Clear()
        sEDValue = ""
        sEDVDef = ""
        sEDVDefSource = ""

        cMoreAttribs.Clear()
    End Sub

    Public Property DomainValue() As String
        Get
            Return Me.sEDValue
        End Get
        Set(ByVal strValue As String)
            Me.sEDValue = strValue
        End Set
    End Property

    Public Property ValueDef() As String
        Get
            Return Me.sEDVDef
        End Get
        Set(ByVal strValue As String)
            Me.sEDVDef = strValue
        End Set
    End Property

    Public Property DefSource() As String
        Get
            Return Me.sEDVDefSource
        End Get
        Set(ByVal strValue As String)
            Me.sEDVDefSource = strValue
        End Set
    End Property

    Public Property MoreAttributes() As Collection
        Get
            Return Me.cMoreAttribs
        End Get
        Set(ByVal ccValue As Collection)
            Me.cMoreAttribs = ccValue
        End Set
    End Property

End Class
