Public Class frmSourceInfo

    ''' <summary>
    ''' Shared, as in the other dialogs; the constructor resets both before each use. OK stores a
    ''' new SourceClass here, so the source passed in is never changed.
    ''' </summary>
    Public Shared oSource As SourceClass
    Public Shared bUpdate As Boolean

    ' Working values, stored only on OK.
    Private oCite As CiteInfo
    Private oLWC As CiteInfo
    Private bLWC As Boolean
    Private cTime As Collection

    Public Sub New(ByVal oInSource As SourceClass)
        InitializeComponent()
        oSource = oInSource
        bUpdate = False

        oCite = oInSource.SourceCite
        oLWC = oInSource.SourceLWC
        bLWC = oInSource.boolLWC
        showCite()
        txtScale.Text = oInSource.ScaleDenom
        cboxMedia.Text = oInSource.Media
        cboxCurrent.Text = oInSource.Currentness
        txtCiteAbbrv.Text = oInSource.CiteAbbrv
        txtContrib.Text = oInSource.Contrib

        ' The buttons are set first, since checking one empties the period. Flags as createTimeInfo
        ' takes them; (False, False), as an opened file may give, shows as multiple dates.
        If oInSource.Gregorian Then rdoTLocal.Checked = True Else rdoTGeol.Checked = True
        If oInSource.boolSingle And Not oInSource.boolRange Then
            rdoTSingle.Checked = True
        ElseIf oInSource.boolRange And Not oInSource.boolSingle Then
            rdoTRange.Checked = True
        Else
            rdoTMult.Checked = True
        End If
        ' A copy, so that list edits leave the source's own collection alone.
        cTime = New Collection
        Dim o As Object
        For Each o In oInSource.TimePeriod
            cTime.Add(o)
        Next
        Dim bSingle, bRange As Boolean
        timeFlags(bSingle, bRange)
        frmTimePeriod.showTime(lboxTime, cTime, bSingle, bRange)
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function
    Public Function getSource() As SourceClass
        Return oSource
    End Function

    Private Sub showCite()
        txtSourceCite.Text = oCite.Author & ":  " & oCite.Title
    End Sub

    Private Sub btnSourceCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSourceCite.Click
        Dim dlg As New frmCiteInfo(oCite, oLWC, bLWC, frmMain.getTimeStyle())
        dlg.ShowDialog()
        If dlg.getUpdated Then
            oCite = dlg.getNewCite
            bLWC = dlg.getLWC
            oLWC = dlg.getNewLWC
            showCite()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim bSingle, bRange As Boolean
        Dim sScale As String = txtScale.Text.Trim
        Dim iScale As Integer

        If txtCiteAbbrv.Text.Trim = "" Then
            MessageBox.Show("Need a Source Citation Abbreviation!", "Source information error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' As openDQsource accepts it: empty, or a whole number over 1.
        If sScale <> "" And Not (Integer.TryParse(sScale, iScale) AndAlso iScale > 1) Then
            MessageBox.Show("Source Scale Denominator, " & sScale & ", must be a whole number greater than 1, or empty.", "Source information error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' createTimeInfo needs 1 date for single, 2 for a range, and writes none for an empty list.
        timeFlags(bSingle, bRange)
        If Not frmTimePeriod.isComplete(cTime, bSingle, bRange) Then
            MessageBox.Show("Need the date(s) of the Source Time Period!", "Source information error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        oSource = New SourceClass
        oSource.SourceCite = oCite
        oSource.boolLWC = bLWC
        oSource.SourceLWC = oLWC
        oSource.ScaleDenom = sScale
        oSource.Media = cboxMedia.Text.Trim
        oSource.Gregorian = rdoTLocal.Checked
        oSource.boolSingle = bSingle
        oSource.boolRange = bRange
        oSource.TimePeriod = cTime
        oSource.Currentness = cboxCurrent.Text.Trim
        oSource.CiteAbbrv = txtCiteAbbrv.Text.Trim
        oSource.Contrib = txtContrib.Text.Trim
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' oSource is still the source passed in.
        bUpdate = False
        Me.Close()
    End Sub

#Region "Time period"
    ' Flags as createTimeInfo takes them: single (True, False), range (False, True),
    ' multiple (True, True).
    Private Sub timeFlags(ByRef bSingle As Boolean, ByRef bRange As Boolean)
        bSingle = rdoTSingle.Checked Or rdoTMult.Checked
        bRange = rdoTRange.Checked Or rdoTMult.Checked
    End Sub

    ' A new calendar/geologic choice or period kind starts an empty period.
    Private Sub rdoTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTLocal.CheckedChanged, rdoTGeol.CheckedChanged, rdoTSingle.CheckedChanged, rdoTRange.CheckedChanged, rdoTMult.CheckedChanged
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        cTime = New Collection
        lboxTime.Items.Clear()
    End Sub

    Private Sub btnAddTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTime.Click
        Dim bSingle, bRange As Boolean
        timeFlags(bSingle, bRange)
        frmTimePeriod.addTime(lboxTime, cTime, rdoTLocal.Checked, bSingle, bRange)
    End Sub

    Private Sub btnEditTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTime.Click
        Dim bSingle, bRange As Boolean
        timeFlags(bSingle, bRange)
        frmTimePeriod.editTime(lboxTime, cTime, bSingle, bRange)
    End Sub

    Private Sub btnDelTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTime.Click
        Dim bSingle, bRange As Boolean
        timeFlags(bSingle, bRange)
        frmTimePeriod.deleteTime(lboxTime, cTime, bSingle, bRange)
    End Sub
#End Region

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dialog As New dialog_help("SourceInfo")
        dialog.ShowDialog()
    End Sub
End Class
