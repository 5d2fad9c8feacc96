Public Class ConvertDate

    ''' <summary>
    ''' Month and day are padded to two digits, so month 3 and day 5 become 03 and 05. The year is
    ''' not padded, so years below 1000 give fewer than eight characters.
    ''' </summary>
    Public Function Convert2String(ByVal datevalue As Date) As String
        'The function converts the date portion of a general date value
        'to a string value of the date in YYYYMMDD format.  It does
        'not do time or timezone.
        Dim sString As String = ""
        Dim sPart As String = ""
        sString = datevalue.Year.ToString

        'get the month
        sPart = datevalue.Month.ToString
        If Len(sPart) = 1 Then
            sPart = "0" + sPart
        End If
        sString += sPart

        'get the day
        sPart = datevalue.Day.ToString
        If Len(sPart) = 1 Then
            sPart = "0" + sPart
        End If
        sString += sPart

        Return sString
    End Function

End Class
