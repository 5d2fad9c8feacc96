''' <summary>
''' Drives frmCiteInfo directly: each test shows the dialog, fills its boxes, presses OK or Cancel
''' and reads getUpdated, getNewCite, getLWC and getNewLWC. The constructor takes the citation, the
''' larger-work citation, the larger-work flag and a time-style number.
''' </summary>
Public Class CiteInfoTests

    <Fact>
    Public Sub OKReturnsCitationAndLargerWork()
        Dim dlg As New frmCiteInfo(New CiteInfo, New CiteInfo, False, 3)
        dlg.Show()
        ' Time style 3 gives the hhmmssZ form in the publication time label.
        Assert.Equal("Publication time (hhmmssZ)", dlg.lblPubTime.Text)
        ' The blank line and the trailing line break are dropped, so Author holds the two names
        ' joined by one CrLf.
        dlg.txtOrigin.Text = "Smith, J." & vbCrLf & vbCrLf & "Jones, K." & vbCrLf
        dlg.txtPubDate.Text = "2001"
        dlg.txtPubTime.Text = "120000Z"
        dlg.txtTitle.Text = "Soils"
        dlg.txtOnlink.Text = "http://a.org" & vbCrLf & "http://b.org"
        dlg.chkLWC.Checked = True
        dlg.txtLOrigin.Text = "Survey"
        ' "Unknown" is accepted as a publication date for the larger work.
        dlg.txtLPubDate.Text = "Unknown"
        dlg.txtLTitle.Text = "Atlas"
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        Assert.Equal("Smith, J." & vbCrLf & "Jones, K.", dlg.getNewCite().Author)
        Assert.Equal("120000Z", dlg.getNewCite().PubTime)
        Assert.Equal("http://a.org" & vbCrLf & "http://b.org", dlg.getNewCite().URLink)
        Assert.True(dlg.getLWC())
        Assert.Equal("Atlas", dlg.getNewLWC().Title)
    End Sub

    <Fact>
    Public Sub OKRefusesEmptyTitle()
        ' Originator and date are filled but the title is left empty, so OK is refused.
        Dim dlg As New frmCiteInfo(New CiteInfo, New CiteInfo, False, 1)
        dlg.Show()
        dlg.txtOrigin.Text = "Smith"
        dlg.txtPubDate.Text = "2001"
        Dim shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
        Assert.Single(shown)
        Assert.Contains("Title is required", shown(0))
        Assert.False(dlg.getUpdated())
        dlg.Dispose()
    End Sub

    <Fact>
    Public Sub CancelLeavesCitation()
        Dim oCite As New CiteInfo With {.Author = "Smith", .PubDate = "2001", .Title = "Soils"}
        Dim dlg As New frmCiteInfo(oCite, New CiteInfo, False, 1)
        dlg.Show()
        dlg.txtTitle.Text = "Changed"
        dlg.btnCancel.PerformClick()
        Assert.False(dlg.getUpdated())
        ' Cancel leaves the object passed in unchanged, and getNewCite still reports "Soils"
        ' rather than the "Changed" typed into the box.
        Assert.Equal("Soils", oCite.Title)
        Assert.Equal("Soils", dlg.getNewCite().Title)
        Assert.NotNull(dlg.getNewLWC())
    End Sub

End Class
