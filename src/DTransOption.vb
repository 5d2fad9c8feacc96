''' <summary>
''' Holds one digital transfer option: either an online network resource (name, access instructions,
''' operating system) or offline media (media name, recording density and its units, recording
''' format, compatibility). Two Boolean flags record which kind applies, and every other value is a
''' free-form string with a plain getter and setter.
''' </summary>
Public Class DTransOption

    Private bOnline As Boolean = False                   'would check in DGO first.. if yes, then use node
    ''' <summary>
    ''' The two flags are separate fields with no link between them, so this class allows both or
    ''' neither to be True; keeping them consistent is up to whoever sets them.
    ''' </summary>
    Private bOffline As Boolean = False                  'if no, then check if using transfer option to hold media type

    ''' <summary>
    ''' The online fields are kept even when boolOnline is False, because setting a flag never
    ''' clears the fields of the other kind.
    ''' </summary>
    Private sNetResName As String = ""
    Private sAccess As String = ""
    Private sCompOS As String = ""
    Private sOffMedia As String = ""
    ''' <summary>
    ''' Density stays text, and its unit is held separately in sRecDensUnits, so the number and the
    ''' unit are set independently through RecDensity and DensityUnits.
    ''' </summary>
    Private sRecordDens As String = ""
    Private sRecDensUnits As String = ""
    Private sRecFormat As String = ""
    Private sCompat As String = ""

    Public Property boolOnline() As Boolean
        Get
            Return Me.bOnline
        End Get
        Set(ByVal Value As Boolean)
            Me.bOnline = Value
        End Set
    End Property
    Public Property boolOffline() As Boolean
        Get
            Return Me.bOffline
        End Get
        Set(ByVal Value As Boolean)
            Me.bOffline = Value
        End Set
    End Property
    'online stuff
    Public Property NetworkName() As String
        Get
            Return Me.sNetResName
        End Get
        Set(ByVal strValue As String)
            Me.sNetResName = strValue
        End Set
    End Property
    Public Property Access() As String
        Get
            Return Me.sAccess
        End Get
        Set(ByVal strValue As String)
            Me.sAccess = strValue
        End Set
    End Property
    Public Property ComputerOS() As String
        Get
            Return Me.sCompOS
        End Get
        Set(ByVal strValue As String)
            Me.sCompOS = strValue
        End Set
    End Property
    'offline stuff
    Public Property OfflineMedia() As String
        Get
            Return Me.sOffMedia
        End Get
        Set(ByVal strValue As String)
            Me.sOffMedia = strValue
        End Set
    End Property
    Public Property RecDensity() As String
        Get
            Return Me.sRecordDens
        End Get
        Set(ByVal strValue As String)
            Me.sRecordDens = strValue
        End Set
    End Property
    Public Property DensityUnits() As String
        Get
            Return Me.sRecDensUnits
        End Get
        Set(ByVal strValue As String)
            Me.sRecDensUnits = strValue
        End Set
    End Property
    Public Property RecFormat() As String
        Get
            Return Me.sRecFormat
        End Get
        Set(ByVal strValue As String)
            Me.sRecFormat = strValue
        End Set
    End Property
    Public Property Compatible() As String
        Get
            Return Me.sCompat
        End Get
        Set(ByVal strValue As String)
            Me.sCompat = strValue
        End Set
    End Property
End Class
