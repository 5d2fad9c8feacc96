Option Strict On
Option Explicit On

''' <summary>
''' Holds one tool description: free text for description, link, access and operating system. It
''' also has three flags saying whether a contact, a citation and an LWC citation are given, each
''' beside its own ContactInfo or CiteInfo object. Flags and objects are set separately, and no
''' property changes another, so the caller keeps each flag in step with its object.
''' </summary>
Public Class ToolClass
    ' DO NOT ENUMERATE this class without special handling
    '  This class will be accessed by two processes running
    '  simultaneously.  First the tool description text boxes
    '  which will feed the main button's base description
    '  will fill accordingly.
    '  Second Calling the invocation button's dropdown
    '  should fill with the concentrated information contained
    '  in this class

    Dim m_sToolDesc As String = ""

    Public Property ToolDesc() As String
        Get
            ToolDesc = m_sToolDesc
        End Get
        Set(ByVal Value As String)
            m_sToolDesc = Value
        End Set
    End Property
    Dim m_sToolLink As String = ""

    Public Property ToolLink() As String
        Get
            ToolLink = m_sToolLink
        End Get
        Set(ByVal Value As String)
            m_sToolLink = Value
        End Set
    End Property
    Dim m_sToolAccess As String = ""

    Public Property ToolAccess() As String
        Get
            ToolAccess = m_sToolAccess
        End Get
        Set(ByVal Value As String)
            m_sToolAccess = Value
        End Set
    End Property
    Dim m_sToolOS As String = ""

    Public Property ToolOS() As String
        Get
            ToolOS = m_sToolOS
        End Get
        Set(ByVal Value As String)
            m_sToolOS = Value
        End Set
    End Property
    ''' <summary>
    ''' boolContact, boolCitation and boolCiteLWC all start False even though their objects already
    ''' exist, so a present object does not mean it is in use.
    ''' </summary>
    Dim m_bTcon As Boolean = False

    Public Property boolContact() As Boolean
        Get
            boolContact = m_bTcon
        End Get
        Set(ByVal Value As Boolean)
            m_bTcon = Value
        End Set
    End Property
    Dim m_bTcite As Boolean = False

    Public Property boolCitation() As Boolean
        Get
            boolCitation = m_bTcite
        End Get
        Set(ByVal Value As Boolean)
            m_bTcite = Value
        End Set
    End Property
    Dim m_bTciteLWC As Boolean = False

    Public Property boolCiteLWC() As Boolean
        Get
            boolCiteLWC = m_bTciteLWC
        End Get
        Set(ByVal Value As Boolean)
            m_bTciteLWC = Value
        End Set
    End Property
    ''' <summary>
    ''' Each object is created once per instance. The getters return what is stored, and the setters
    ''' replace it with whatever the caller passes, including Nothing.
    ''' </summary>
    Dim m_tCon As New ContactInfo

    Public Property ToolContact() As ContactInfo
        Get
            ToolContact = m_tCon
        End Get
        Set(ByVal Value As ContactInfo)
            m_tCon = Value
        End Set
    End Property
    Dim m_ToolCite As New CiteInfo

    Public Property ToolCite() As CiteInfo
        Get
            ToolCite = m_ToolCite
        End Get
        Set(ByVal Value As CiteInfo)
            m_ToolCite = Value
        End Set
    End Property
    Dim m_ToolCiteLWC As New CiteInfo

    Public Property ToolCiteLWC() As CiteInfo
        Get
            ToolCiteLWC = m_ToolCiteLWC
        End Get
        Set(ByVal Value As CiteInfo)
            m_ToolCiteLWC = Value
        End Set
    End Property

End Class
