''' <summary>
''' Checks frmProcessStep, which edits the ProcessClass it is given in place: on OK, getProcess
''' returns that same object with the fields trimmed. Used sources are taken one per line, with
''' padding and blank lines dropped, so "SRC1", "  SRC2 " and two empty lines become "SRC1" &amp;
''' vbCrLf &amp; "SRC2". A new step starts with the date "Unknown". OK refuses a blank description,
''' and dates such as "2004-03", "20043", "unknown" or empty, each with a single message; "bc2000"
''' passes. A step opened with a trailing line break on UsedAbbrv shows it without that break, yet
''' Cancel keeps the original text, the date, the description and the same ProcessContact object.
''' </summary>
Public Class ProcessStepTests

    <Fact>
    Public Sub FilledStepGivesTheProcessClassTheTabWrites()
        Dim p As New ProcessClass
        Dim dlg As New frmProcessStep(p)
        Assert.Equal("Unknown", dlg.cboxDate.Text)
        dlg.txtDesc.Text = "Digitized the sheets. "
        dlg.txtUsed.Text = "SRC1" & vbCrLf & "  SRC2 " & vbCrLf & vbCrLf
        dlg.txtProduced.Text = "OUT1"
        dlg.cboxDate.Text = "200403"
        dlg.txtTime.Text = "1200"
        dlg.Show()
        dlg.btnOK.PerformClick()

        Assert.True(dlg.getUpdated())
        Dim q As ProcessClass = dlg.getProcess()
        Assert.Same(p, q)
        Assert.Equal("Digitized the sheets.", q.Description)
        Assert.Equal("SRC1" & vbCrLf & "SRC2", q.UsedAbbrv)
        Assert.Equal("OUT1", q.ProducedAbbrv)
        Assert.Equal("200403", q.ProcessDate)
        Assert.Equal("1200", q.ProcessTime)
        ' An empty contact: the tab writes no proccont.
        Assert.Equal("", q.ProcessContact.Person & q.ProcessContact.Organization)
    End Sub

    <Fact>
    Public Sub EmptyDescriptionAndBadDateAreRefused()
        Dim p As New ProcessClass
        Dim dlg As New frmProcessStep(p)
        dlg.Show()
        dlg.txtDesc.Text = "  "
        Dim shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
        Assert.Single(shown)
        Assert.Contains("Process Description", shown(0))

        For Each sBad As String In {"2004-03", "20043", "unknown", ""}
            dlg.txtDesc.Text = "Step"
            dlg.cboxDate.Text = sBad
            shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
            Assert.Single(shown)
            Assert.Contains("Process Date", shown(0))
        Next
        Assert.False(dlg.getUpdated())
        Assert.Equal("", p.Description)
        Assert.Equal("Unknown", p.ProcessDate)

        ' The forms the open code accepts pass.
        dlg.cboxDate.Text = "bc2000"
        Assert.Empty(UI.Answering(Sub() dlg.btnOK.PerformClick()))
        Assert.True(dlg.getUpdated())
        Assert.Equal("bc2000", p.ProcessDate)
    End Sub

    <Fact>
    Public Sub CancelLeavesTheStepUnchanged()
        Dim p As New ProcessClass With {.Description = "Old", .UsedAbbrv = "A" & vbCrLf & "B" & vbCrLf, .ProcessDate = "1999"}
        Dim c As ContactInfo = p.ProcessContact
        Dim dlg As New frmProcessStep(p)
        dlg.Show()
        Assert.Equal("A" & vbCrLf & "B", dlg.txtUsed.Text)
        dlg.txtDesc.Text = "New"
        dlg.txtUsed.Text = "C"
        dlg.cboxDate.Text = "Not complete"
        dlg.btnCancel.PerformClick()

        Assert.False(dlg.getUpdated())
        Assert.Equal("Old", p.Description)
        Assert.Equal("A" & vbCrLf & "B" & vbCrLf, p.UsedAbbrv)
        Assert.Equal("1999", p.ProcessDate)
        Assert.Same(c, p.ProcessContact)
    End Sub

End Class
