''' <summary>
''' Holds one attribute's descriptive values (label, definition and its source, dates, accuracy with
''' an explanation, measurement frequency) plus a collection of domain value objects. Clear resets
''' each field in place and empties both collections, so any caller holding a reference to
''' ValueDates or DomainValues sees that collection emptied too. Duplicate builds a new instance
''' through the public setters.
''' </summary>
Public Class AttribClass

    'Properties of an attribute
    Private sLabel As String = ""
    Private sDef As String = ""
    Private sDefSource As String = ""
    Private sDates As New Specialized.StringCollection
    ''' <summary>
    ''' Assigning Nothing to a Decimal gives 0, so an unset accuracy reads as 0 and can't be told
    ''' apart from a real accuracy of 0.
    ''' </summary>
    Private dValueAcc As Decimal = Nothing
    Private sValueAccExplain As String = ""
    Private sMeasFreq As String = ""

    ''' <summary>
    ''' Untyped, one-based VB Collection; nothing here restricts what kind of domain objects it
    ''' holds.
    ''' </summary>
    Private cDomainValue As New Collection

    Public Sub Clear()
        sLabel = ""
        sDef = ""
        sDefSource = ""
        sDates.Clear()
        dValueAcc = Nothing
        sValueAccExplain = ""
        sMeasFreq = ""

        cDomainValue.Clear()
    End Sub

    Public Function Duplicate() As AttribClass
        Dim oAttrib As New AttribClass
        oAttrib.Label = Me.sLabel
        oAttrib.Definition = Me.sDef
        oAttrib.DefSource = Me.sDefSource
        ' Assigned by reference, so the copy and the original share one StringCollection; a date
        ' added through either one shows in both.
        oAttrib.ValueDates = Me.sDates
        oAttrib.Accuracy = Me.dValueAcc
        oAttrib.AccExplain = Me.sValueAccExplain
        ' DomainValues isn't assigned, so the copy keeps the new, empty collection its own field
        ' initializer created.
        oAttrib.MeasureFreq = Me.sMeasFreq

        Return oAttrib
    End Function

    Public Property Label() As String
        Get
            Return Me.sLabel
        End Get
        Set(ByVal strValue As String)
            Me.sLabel = strValue
        End Set
    End Property

    Public Property Definition() As String
        Get
            Return Me.sDef
        End Get
        Set(ByVal strValue As String)
            Me.sDef = strValue
        End Set
    End Property

    Public Property DefSource() As String
        Get
            Return Me.sDefSource
        End Get
        Set(ByVal strValue As String)
            Me.sDefSource = strValue
        End Set
    End Property

    Public Property ValueDates() As Specialized.StringCollection
        Get
            Return Me.sDates
        End Get
        Set(ByVal csValue As Specialized.StringCollection)
            Me.sDates = csValue
        End Set
    End Property
    Public Property Accuracy() As Decimal
        Get
            Return Me.dValueAcc
        End Get
        Set(ByVal Value As Decimal)
            Me.dValueAcc = Value
        End Set
    End Property
    Public Property AccExplain() As String
        Get
            Return Me.sValueAccExplain
        End Get
        Set(ByVal strValue As String)
            Me.sValueAccExplain = strValue
        End Set
    End Property
    Public Property MeasureFreq() As String
        Get
            Return Me.sMeasFreq
        End Get
        Set(ByVal strValue As String)
            Me.sMeasFreq = strValue
        End Set
    End Property

    Public Property DomainValues() As Collection
        Get
            Return Me.cDomainValue
        End Get
        Set(ByVal ccValue As Collection)
            Me.cDomainValue = ccValue
        End Set
    End Property

End Class
