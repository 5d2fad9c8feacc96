''' <summary>
''' Describes a range-type attribute domain: a minimum and maximum kept as strings, measurement
''' units, a decimal resolution and a collection of further attributes. Duplicate copies the four
''' scalar values into a new instance but not MoreAttributes. Clear resets the scalars and empties
''' the collection in place.
''' </summary>
Public Class AttribDomain_Range

    'properties of an attribute domain value range
    Private sDomainMin As String = ""
    Private sDomainMax As String = ""
    Private sMeasUnits As String = ""
    ''' <summary>
    ''' Assigning Nothing to a Decimal gives 0, so an unset resolution and a resolution of 0 look
    ''' the same to callers.
    ''' </summary>
    Private dMeasResolve As Decimal = Nothing

    Private cMoreAttribs As New Collection

    Public Sub Clear()
        sDomainMax = ""
        sDomainMin = ""
        sMeasUnits = ""
        dMeasResolve = Nothing

        cMoreAttribs.Clear()
    End Sub

    Public Function Duplicate() As AttribDomain_Range
        Dim oEnum As New AttribDomain_Range
        oEnum.DomMaximum = Me.sDomainMax
        oEnum.DomMinimum = Me.sDomainMin
        oEnum.MeasureUnits = Me.sMeasUnits
        oEnum.Resolution = Me.dMeasResolve

        Return oEnum
    End Function

    Public Property DomMinimum() As String
        Get
            Return Me.sDomainMin
        End Get
        Set(ByVal strValue As String)
            Me.sDomainMin = strValue
        End Set
    End Property

    Public Property DomMaximum() As String
        Get
            Return Me.sDomainMax
        End Get
        Set(ByVal strValue As String)
            Me.sDomainMax = strValue
        End Set
    End Property

    Public Property MeasureUnits() As String
        Get
            Return Me.sMeasUnits
        End Get
        Set(ByVal strValue As String)
            Me.sMeasUnits = strValue
        End Set
    End Property

    Public Property Resolution() As Decimal
        Get
            Return Me.dMeasResolve
        End Get
        Set(ByVal Value As Decimal)
            Me.dMeasResolve = Value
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
