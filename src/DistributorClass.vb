''' <summary>
''' Gathers a distribution section. It holds a distributor ContactInfo, resource description and
''' liability text, a collection of standard order entries, custom order and technical requirement
''' text, two Booleans for single versus range availability, and a collection of available times.
''' Each object and collection starts as a fresh instance and is exposed by reference through its
''' property, so edits made through the returned value change this distributor directly.
''' </summary>
Public Class DistributorClass
    'Distribution Information section variables
    Private oDistrib As ContactInfo = New ContactInfo

    'description with respect to FGDC Metadata
    Private sResource As String = ""
    Private sLiable As String = ""

    'the standard order options
    Private cStdOrder As New Collection
    Private sCustom As String = ""
    Private sTech As String = ""

    ''' <summary>
    ''' The setters don't clear each other, so nothing here stops both flags from being True; the
    ''' one-or-the-other rule relies on the caller.
    ''' </summary>
    Private bSingle As Boolean = False                'Radio group; one or the other, not both
    Private bRange As Boolean = False
    'available times
    Private oAvail As New Collection                'parent object to the class of available times

    Public Property Distributor() As ContactInfo
        Get
            Return Me.oDistrib
        End Get
        Set(ByVal RHS As ContactInfo)
            Me.oDistrib = RHS
        End Set
    End Property
    Public Property ResourceDesc() As String
        Get
            Return Me.sResource
        End Get
        Set(ByVal strValue As String)
            Me.sResource = strValue
        End Set
    End Property
    Public Property Liability() As String
        Get
            Return Me.sLiable
        End Get
        Set(ByVal strValue As String)
            Me.sLiable = strValue
        End Set
    End Property
    Public Property StdOrderColl() As Collection
        Get
            Return Me.cStdOrder
        End Get
        Set(ByVal ccValue As Collection)
            Me.cStdOrder = ccValue
        End Set
    End Property
    Public Property CustomOrder() As String
        Get
            Return Me.sCustom
        End Get
        Set(ByVal strValue As String)
            Me.sCustom = strValue
        End Set
    End Property
    Public Property TechReq() As String
        Get
            Return Me.sTech
        End Get
        Set(ByVal strValue As String)
            Me.sTech = strValue
        End Set
    End Property
    Public Property boolSingle() As Boolean
        Get
            Return Me.bSingle
        End Get
        Set(ByVal Value As Boolean)
            Me.bSingle = Value
        End Set
    End Property
    Public Property boolRange() As Boolean
        Get
            Return Me.bRange
        End Get
        Set(ByVal Value As Boolean)
            Me.bRange = Value
        End Set
    End Property
    Public Property TimeAvail() As Collection
        Get
            Return Me.oAvail
        End Get
        Set(ByVal ccValue As Collection)
            Me.oAvail = ccValue
        End Set
    End Property
End Class
