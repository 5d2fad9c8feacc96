' Holds one processing step as plain settable values: a description, abbreviations of what it used
' and produced, its date and time, and a contact. There is no validation or cross-field logic.
Option Strict On
Option Explicit On

Public Class ProcessClass

    Dim sDesc As String = ""

    Public Property Description() As String
        Get
            Description = sDesc
        End Get
        Set(ByVal Value As String)
            sDesc = Value
        End Set
    End Property
    Dim sUsedAbbrv As String = ""

    Public Property UsedAbbrv() As String
        Get
            UsedAbbrv = sUsedAbbrv
        End Get
        Set(ByVal Value As String)
            sUsedAbbrv = Value
        End Set
    End Property
    ''' <summary>
    ''' ProcessDate starts as "Unknown" while every other string starts empty, so an untouched
    ''' instance still reports a date.
    ''' </summary>
    Dim sDate As String = "Unknown"

    Public Property ProcessDate() As String
        Get
            ProcessDate = sDate
        End Get
        Set(ByVal Value As String)
            sDate = Value
        End Set
    End Property
    Dim sTime As String = ""

    Public Property ProcessTime() As String
        Get
            ProcessTime = sTime
        End Get
        Set(ByVal Value As String)
            sTime = Value
        End Set
    End Property
    Dim sProdAbbrv As String = ""

    Public Property ProducedAbbrv() As String
        Get
            ProducedAbbrv = sProdAbbrv
        End Get
        Set(ByVal Value As String)
            sProdAbbrv = Value
        End Set
    End Property
    ''' <summary>
    ''' A ContactInfo is created for each instance, so the getter yields a value before any
    ''' assignment. The setter stores whatever the caller passes.
    ''' </summary>
    Dim oContact As New ContactInfo

    Public Property ProcessContact() As ContactInfo
        Get
            ProcessContact = oContact
        End Get
        Set(ByVal Value As ContactInfo)
            oContact = Value
        End Set
    End Property
End Class
