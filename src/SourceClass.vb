' Describes one source: its citation, a second LWC citation switched by a flag, scale denominator,
' media, a collection of time-period entries with single, range and Gregorian flags, currentness,
' an abbreviation and a contribution text. Every field is independent, and no property reads or
' changes another.
Option Strict On
Option Explicit On

Public Class SourceClass
    Dim oCite As New CiteInfo

    Public Property SourceCite() As CiteInfo
        Get
            SourceCite = oCite
        End Get
        Set(ByVal Value As CiteInfo)
            oCite = Value
        End Set
    End Property
    ''' <summary>
    ''' boolLWC only records whether SourceLWC applies. SourceLWC keeps its value either way, so a
    ''' reader checks the flag before using it.
    ''' </summary>
    Dim bLWC As Boolean = False

    Public Property boolLWC() As Boolean
        Get
            boolLWC = bLWC
        End Get
        Set(ByVal Value As Boolean)
            bLWC = Value
        End Set
    End Property
    Dim oLWC As New CiteInfo

    Public Property SourceLWC() As CiteInfo
        Get
            SourceLWC = oLWC
        End Get
        Set(ByVal Value As CiteInfo)
            oLWC = Value
        End Set
    End Property
    Dim sScaleDenom As String = ""

    Public Property ScaleDenom() As String
        Get
            ScaleDenom = sScaleDenom
        End Get
        Set(ByVal Value As String)
            sScaleDenom = Value
        End Set
    End Property
    Dim sMediaType As String = ""

    Public Property Media() As String
        Get
            Media = sMediaType
        End Get
        Set(ByVal Value As String)
            sMediaType = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the stored Collection itself, so callers add or remove entries on it
    ''' directly. The setter replaces the whole collection, and nothing checks what its elements
    ''' are.
    ''' </summary>
    Dim cTimePer As New Collection

    Public Property TimePeriod() As Collection
        Get
            TimePeriod = cTimePer
        End Get
        Set(ByVal Value As Collection)
            cTimePer = Value
        End Set
    End Property
    ''' <summary>
    ''' A new source defaults to a Gregorian range: boolRange and Gregorian are True and boolSingle
    ''' is False. No setter keeps single and range exclusive, so both can be True.
    ''' </summary>
    Dim bSingleTime As Boolean = False

    Public Property boolSingle() As Boolean
        Get
            boolSingle = bSingleTime
        End Get
        Set(ByVal Value As Boolean)
            bSingleTime = Value
        End Set
    End Property
    Dim bRangeTime As Boolean = True

    Public Property boolRange() As Boolean
        Get
            boolRange = bRangeTime
        End Get
        Set(ByVal Value As Boolean)
            bRangeTime = Value
        End Set
    End Property
    Dim bGregTime As Boolean = True

    Public Property Gregorian() As Boolean
        Get
            Gregorian = bGregTime
        End Get
        Set(ByVal Value As Boolean)
            bGregTime = Value
        End Set
    End Property
    Dim sCurrent As String = ""

    Public Property Currentness() As String
        Get
            Currentness = sCurrent
        End Get
        Set(ByVal Value As String)
            sCurrent = Value
        End Set
    End Property
    Dim sCiteAbbrev As String = ""

    Public Property CiteAbbrv() As String
        Get
            CiteAbbrv = sCiteAbbrev
        End Get
        Set(ByVal Value As String)
            sCiteAbbrev = Value
        End Set
    End Property
    Dim sContrib As String = ""

    Public Property Contrib() As String
        Get
            Contrib = sContrib
        End Get
        Set(ByVal Value As String)
            sContrib = Value
        End Set
    End Property
End Class
