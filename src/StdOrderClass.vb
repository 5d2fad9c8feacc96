' Holds one standard order as plain values: a non-digital form text, a collection of digital
' forms, fees, ordering instructions and turnaround, with no validation.
Option Strict On
Option Explicit On

Public Class StdOrderClass
    ' This class is initialized when metadata are imported using the assumption
    '  that ONE standard order exists and that its level of compliance is "suggested"

    Dim sNonDigital As String = ""

    Public Property NonDigitalForm() As String
        Get
            NonDigitalForm = sNonDigital
        End Get
        Set(ByVal Value As String)
            sNonDigital = Value
        End Set
    End Property

    ''' <summary>
    ''' DigitalForms hands out this same Collection, so entries are added through the getter. The
    ''' setter replaces it outright, and an assigned Nothing is returned as Nothing.
    ''' </summary>
    Dim cDigital As New Collection

    Public Property DigitalForms() As Collection
        Get
            DigitalForms = cDigital
        End Get
        Set(ByVal Value As Collection)
            cDigital = Value
        End Set
    End Property
    Dim sFees As String = ""

    Public Property Fees() As String
        Get
            Fees = sFees
        End Get
        Set(ByVal Value As String)
            sFees = Value
        End Set
    End Property
    Dim sInstruct As String = ""

    Public Property Instructions() As String
        Get
            Instructions = sInstruct
        End Get
        Set(ByVal Value As String)
            sInstruct = Value
        End Set
    End Property
    Dim sTurnAround As String = ""

    Public Property Turnaround() As String
        Get
            Turnaround = sTurnAround
        End Get
        Set(ByVal Value As String)
            sTurnAround = Value
        End Set
    End Property
End Class
