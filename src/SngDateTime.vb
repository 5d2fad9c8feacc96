Option Strict On
Option Explicit On

''' <summary>
''' The date and the time of day are both held as text and start empty. No format or validity check
''' is made here.
''' </summary>
Public Class SngDateTime
    ' This class includes a calendar date and time of day as
    '   an entity
    Dim sCalDate As String = ""

    Public Property SngDate() As String
        Get
            SngDate = sCalDate
        End Get
        Set(ByVal Value As String)
            sCalDate = Value
        End Set
    End Property
    Dim sTimeOfDay As String = ""

    Public Property TimeOfDay() As String
        Get
            TimeOfDay = sTimeOfDay
        End Get
        Set(ByVal Value As String)
            sTimeOfDay = Value
        End Set
    End Property
End Class
