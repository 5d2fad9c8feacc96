''' <summary>
''' Carries the fields of a citation as plain strings: author, publication date and time, title,
''' edition, form, series and issue, place, publisher, other details and a link. Every property is a
''' straight get and set of its field except Author, whose setter substitutes a placeholder for
''' empty input. clone returns a shallow member-by-member copy.
''' </summary>
Public Class CiteInfo
    Private m_strAuthor As String = ""
    ''' <summary>
    ''' Dates and times are kept as unvalidated strings; no format is checked or enforced here.
    ''' </summary>
    Private m_strPubDate As String = ""
    Private m_strPubTime As String = ""
    Private m_strTitle As String = ""
    Private m_strEdition As String = ""
    Private m_strGeoform As String = ""
    Private m_strSerName As String = ""
    Private m_strIssue As String = ""
    Private m_strPubPlace As String = ""
    Private m_strPublisher As String = ""
    Private m_strOtherCit As String = ""
    ''' <summary>
    ''' Stored exactly as given; nothing here checks that it is a well-formed URL.
    ''' </summary>
    Private m_strLink As String = ""

    Public Function clone() As CiteInfo
        ' MemberwiseClone copies every field, and since all of them are immutable strings, setting
        ' a property on the clone later never changes the original.
        Dim oCiteInfo As CiteInfo = MemberwiseClone()
        Return oCiteInfo
    End Function

    Public Property Author() As String
        'The strAuthor property is initialized to "Unknown"
        'if it is given a value of "" by the calling proc.
        'Then if it's "" in a calling procedure, the data
        'is hitting the Set Property Procedure, but the
        'value of "" isn't being assigned to strAuthor
        Get
            Return Me.m_strAuthor
        End Get
        Set(ByVal strValue As String)
            ' VB's = treats Nothing as equal to "", so both Author = "" and Author = Nothing store
            ' "Unknown". For example, setting "" and reading it back gives "Unknown". Until this
            ' setter runs at all, the getter returns the field's initial empty string.
            If strValue = "" Then
                Me.m_strAuthor = "Unknown"
            Else
                Me.m_strAuthor = strValue
            End If
        End Set
    End Property

    Public Property PubDate() As String
        Get
            Return Me.m_strPubDate
        End Get
        Set(ByVal strValue As String)
            Me.m_strPubDate = strValue
        End Set
    End Property

    Public Property PubTime() As String
        Get
            Return Me.m_strPubTime
        End Get
        Set(ByVal strValue As String)
            Me.m_strPubTime = strValue
        End Set
    End Property

    Public Property Title() As String
        Get
            Return Me.m_strTitle
        End Get
        Set(ByVal strValue As String)
            Me.m_strTitle = strValue
        End Set
    End Property

    Public Property Edition() As String
        Get
            Return Me.m_strEdition
        End Get
        Set(ByVal strValue As String)
            Me.m_strEdition = strValue
        End Set
    End Property

    Public Property Geoform() As String
        Get
            Return Me.m_strGeoform
        End Get
        Set(ByVal strValue As String)
            Me.m_strGeoform = strValue
        End Set
    End Property

    Public Property SerialName() As String
        Get
            Return Me.m_strSerName
        End Get
        Set(ByVal strValue As String)
            Me.m_strSerName = strValue
        End Set
    End Property

    Public Property Issue() As String
        Get
            Return Me.m_strIssue
        End Get
        Set(ByVal strValue As String)
            Me.m_strIssue = strValue
        End Set
    End Property

    Public Property PubPlace() As String
        Get
            Return Me.m_strPubPlace
        End Get
        Set(ByVal strValue As String)
            Me.m_strPubPlace = strValue
        End Set
    End Property

    Public Property Publisher() As String
        Get
            Return Me.m_strPublisher
        End Get
        Set(ByVal strValue As String)
            Me.m_strPublisher = strValue
        End Set
    End Property

    Public Property OtherCit() As String
        Get
            Return Me.m_strOtherCit
        End Get
        Set(ByVal strValue As String)
            Me.m_strOtherCit = strValue
        End Set
    End Property

    Public Property URLink() As String
        Get
            Return Me.m_strLink
        End Get
        Set(ByVal strValue As String)
            Me.m_strLink = strValue
        End Set
    End Property
End Class
