' Edits a begin date and an optional end date, held together as one string in the shared field
' sAttribDate, through a dialog form. The constructor stores the incoming string and the Load
' handler splits it to fill the year spinners and the month and day combo boxes. btnOK_Click
' rebuilds the string from those controls and sets bUpdate, while Cancel clears bUpdate. Callers
' read the results through getUpdated and getAttribDate after the form closes. Both fields are
' Shared, so every instance of the form reads and writes the same values.
Option Strict On
Option Explicit On

Public Class frmAttribDates
    Public Shared sAttribDate As String = "" 'dates in the form YYYYMMDDYYYYMMDD
    Public Shared bUpdate As Boolean = False
    ''' <summary>
    ''' Separates the begin and end dates; Load splits on it and btnOK_Click joins with it, so both
    ''' must use the same character.
    ''' </summary>
    Private Shared sPdelim As String = Global.Microsoft.VisualBasic.ChrW(163)

    Public Sub New(ByVal inADate As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must be set before the form loads, because the Load handler reads this shared field.
        frmAttribDates.sAttribDate = inADate

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmAttribDates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iYear As Decimal
        Dim sTemp As String
        Dim myDate As DateTime
        Dim iLen As Integer
        Dim i As Integer
        Dim arrDates() As String
        Dim iKount As Integer
        Dim sTarget As String = ""
        iLen = 0

        Dim tyear As String = ""
        Dim tmonth As String = ""
        Dim tday As String = ""
        Dim sTemp1 As String = ""

        i = 0
        iKount = 0

        ' An empty string still splits into one empty element, so arrDates(0) below always exists.
        arrDates = Split(sAttribDate, sPdelim)
        iKount = arrDates.GetLength(0)

        ' The current year is the default for an empty begin date.
        myDate = Now()
        sTemp = myDate.ToString("yyyy")
        iYear = CDec(sTemp)

        sTarget = CStr(arrDates(0))
        iLen = Len(sTarget)

        ' For example "19990315" gives year 1999, month "03" and day "15", while "1999" sets only
        ' the year. FindString matches the month item by prefix and returns -1 when nothing
        ' matches, which clears the selection.
        If iLen > 0 Then 'we have a valid day 
            tyear = Strings.Left(sTarget, 4)
            If iLen > 4 Then
                tmonth = Mid(sTarget, 5, 2)
                i = cboxMonth.FindString(tmonth)
                cboxMonth.SelectedIndex = i
            End If
            If iLen > 6 Then
                tday = Mid(sTarget, 7, 2)
                cboxDay.SelectedItem = tday
            End If
            numYear.Value = Convert.ToDecimal(tyear)

        Else
            numYear.Value = CDec(iYear)
        End If
        ' The end date is loaded only when there are exactly two parts.
        If iKount = 2 Then
            ' Checking this raises rdoEndAlso_CheckedChanged, which copies the begin year into
            ' numYear2. The lines below then overwrite that value.
            rdoEndAlso.Checked = True
            Panel2.Enabled = True
            sTarget = CStr(arrDates(1))

            iLen = Len(sTarget)

            If iLen > 0 Then 'we have a valid day 
                tyear = Strings.Left(sTarget, 4)
                If iLen > 4 Then
                    tmonth = Mid(sTarget, 5, 2)
                    i = cboxMonth2.FindString(tmonth)
                    cboxMonth2.SelectedIndex = i
                End If
                If iLen > 6 Then
                    tday = Mid(sTarget, 7, 2)
                    cboxDay2.SelectedItem = tday
                End If
                numYear2.Value = Convert.ToDecimal(tyear)

            Else
                numYear2.Value = CDec(iYear)
            End If
        End If

    End Sub

    Private Sub rdoBegOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBegOnly.CheckedChanged


        If rdoBegOnly.Checked = True Then
            Panel2.Enabled = False
        End If
    End Sub

    Private Sub rdoEndAlso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoEndAlso.CheckedChanged

        If rdoEndAlso.Checked = True Then
            Panel2.Enabled = True
            ' Starts the end year at the begin year.
            numYear2.Value = numYear.Value
        End If
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim tyear As String = ""
        Dim tmonth As String = ""
        Dim tday As String = ""
        Dim tdate As String = ""
        Dim iLen As Integer = 0
        Dim i As Integer = 0

        'Begin with the beginning date
        tyear = numYear.Value.ToString 'these are dec (4, 0), so won't be longer than 4 digits
        iLen = Len(tyear) 'thus, iLen <= 4 here
        If iLen > 0 Then
            ' The loop runs 4 - iLen times, so 987 becomes "0987".
            i = iLen + 1
            Do Until i > 4
                tyear = "0" + tyear 'pad it back out to make sure it is 4 digits long
                i = i + 1
            Loop
        End If
        tmonth = CStr(cboxMonth.SelectedItem)
        ' Only the first two characters of the month item are kept, and "00" means no month.
        tmonth = Strings.Left(tmonth, 2)
        If tmonth = "00" Then tmonth = ""
        tday = CStr(cboxDay.SelectedItem)
        ' The day is dropped when there is no month, so a day never directly follows the year.
        If tday = "00" Or tmonth = "" Then tday = ""
        sAttribDate = tyear + tmonth + tday

        If rdoEndAlso.Checked = True Then
            'so an end date is specified
            tyear = numYear2.Value.ToString 'these are dec (4, 0), so won't be longer than 4 digits
            iLen = Len(tyear) 'thus, iLen <= 4 here
            If iLen > 0 Then
                i = iLen + 1
                Do Until i > 4
                    tyear = "0" + tyear 'pad it back out to make sure it is 4 digits long
                    i = i + 1
                Loop
            End If
            tmonth = CStr(cboxMonth2.SelectedItem)
            tmonth = Strings.Left(tmonth, 2)
            If tmonth = "00" Then tmonth = ""
            tday = CStr(cboxDay2.SelectedItem)
            If tday = "00" Or tmonth = "" Then tday = ""

            ' The end date is appended after the delimiter only when the end-date option is
            ' checked.
            sAttribDate = sAttribDate + sPdelim + tyear + tmonth + tday
        End If

        ' Tells the caller to take the rebuilt sAttribDate.
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Leaves sAttribDate unchanged from what was passed in, and the caller should ignore it.
        bUpdate = False
        Me.Close()
    End Sub

    Public Function getUpdated() As Boolean
        getUpdated = bUpdate
    End Function

    Public Function getAttribDate() As String
        getAttribDate = sAttribDate
    End Function

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dialog As New dialog_help("AttribDates")
        dialog.ShowDialog()
    End Sub
End Class
