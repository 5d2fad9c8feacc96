''' <summary>
''' Exercises two entry dialogs that take and give back one string whose parts are joined by "£".
''' frmPosAcc handles a value and an explanation, with "H" or "V" choosing the direction shown in
''' its title; frmTermsDesc handles an object type and a count. Each test builds a dialog from such
''' a string, shows it, fills its fields and clicks OK, then reads getUpdated and the joined string.
''' For example, "5£GPS survey" fills txtValue with "5" and txtExplain with "GPS survey", and a
''' typed " 2.5 " comes back as "2.5£…". Refused inputs are matched against the texts returned for
''' btnOK, and Cancel after those refusals returns the original string with getUpdated False. The
''' Boolean argument to frmTermsDesc picks the type list: False offers only Node, Edge, Face and
''' Text, while True offers a list that includes Complete chain.
''' </summary>
Public Class PosAccTermsTests

    <Fact>
    Public Sub PosAccNewVerticalEntryGivesValueAndExplanation()
        Dim dlg As New frmPosAcc("£", "V")
        dlg.Show()
        Assert.Contains("Vertical", dlg.Text)
        Assert.Equal("", dlg.txtValue.Text)
        dlg.txtValue.Text = " 2.5 "
        dlg.txtExplain.Text = "Checked against 20 control points"
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        Assert.Equal("2.5£Checked against 20 control points", dlg.getPosAcc())
    End Sub

    <Fact>
    Public Sub PosAccRefusesBadValueAndEmptyExplanation()
        Dim dlg As New frmPosAcc("5£GPS survey", "H")
        dlg.Show()
        Assert.Equal("5", dlg.txtValue.Text)
        Assert.Equal("GPS survey", dlg.txtExplain.Text)
        For Each bad In {"-1", "abc", ""}
            dlg.txtValue.Text = bad
            Assert.Contains("number of metres, 0 or more", UI.RefusedWith(dlg.btnOK))
        Next
        dlg.txtValue.Text = "0"
        dlg.txtExplain.Text = "  "
        Assert.Contains("explanation is required", UI.RefusedWith(dlg.btnOK))
        Assert.False(dlg.getUpdated())
        ' Cancel returns the entry passed in.
        dlg.btnCancel.PerformClick()
        Assert.False(dlg.getUpdated())
        Assert.Equal("5£GPS survey", dlg.getPosAcc())
    End Sub

    <Fact>
    Public Sub TermsDescSdtsAndVpfTypesWithCount()
        Dim dlg As New frmTermsDesc("£", True)
        dlg.Show()
        Assert.Equal("0", dlg.txtCount.Text)
        Assert.Contains("Complete chain", dlg.cboxType.Items.Cast(Of String))
        dlg.cboxType.SelectedItem = "Complete chain"
        dlg.txtCount.Text = "1000000"
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        Assert.Equal("Complete chain£1000000", dlg.getTerm())

        Dim vpf As New frmTermsDesc("Edge£12", False)
        vpf.Show()
        Assert.Equal({"Node", "Edge", "Face", "Text"}, vpf.cboxType.Items.Cast(Of String).ToArray())
        Assert.Equal("Edge", vpf.cboxType.Text)
        vpf.cboxType.SelectedItem = "Face"
        vpf.btnOK.PerformClick()
        Assert.Equal("Face£12", vpf.getTerm())
    End Sub

    <Fact>
    Public Sub TermsDescRefusesNoTypeAndCountOutOfRange()
        Dim dlg As New frmTermsDesc("£", False)
        dlg.Show()
        Assert.Contains("object type is required", UI.RefusedWith(dlg.btnOK))
        dlg.cboxType.SelectedItem = "Node"
        For Each bad In {"1000001", "-1", "2.5", ""}
            dlg.txtCount.Text = bad
            Assert.Contains("whole number from 0 to 1,000,000", UI.RefusedWith(dlg.btnOK))
        Next
        Assert.False(dlg.getUpdated())
        dlg.Dispose()
    End Sub

End Class
