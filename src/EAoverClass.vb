''' <summary>
''' Pairs an overview string with a StringCollection of detail citations. Both start empty rather
''' than Nothing, and DetailCite returns the stored collection itself, so callers can add citations
''' to it directly.
''' </summary>
Public Class EAoverClass
    'Private variables
    Private sOverview As String = ""
    Private sDetailCite As New System.Collections.Specialized.StringCollection
    'Constructors and Methods
    Public Property Overview() As String
        Get
            Return sOverview
        End Get
        Set(ByVal Value As String)
            sOverview = Value
        End Set
    End Property
    Public Property DetailCite() As System.Collections.Specialized.StringCollection
        Get
            Return sDetailCite
        End Get
        Set(ByVal Value As System.Collections.Specialized.StringCollection)
            sDetailCite = Value
        End Set
    End Property
End Class
