''' <summary>
''' Drives the tool dialog and the taxonomic system classification dialog as a user would: fields
''' are set, OK, Cancel or delete buttons are pressed through PerformClick, and results are read
''' back through the dialogs' getter methods. Refusals go through UI.RefusedWith, which presses OK
''' and expects exactly one message box whose caption and text contain the given phrase.
''' </summary>
Public Class ToolsTaxSysTests

    <Fact>
    Public Sub ToolsNewToolFromItsFields()
        Dim dlg As New frmTools()
        dlg.Show()
        dlg.txtDesc.Text = "Reprojection script"
        dlg.txtLink.Text = "http://example.org/tool"
        dlg.txtAccess.Text = "Run from the command line"
        dlg.txtOS.Text = "Any computer with a shell"
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        Dim t As ToolClass = dlg.getObjTool()
        Assert.Equal("Reprojection script", t.ToolDesc)
        Assert.Equal("http://example.org/tool", t.ToolLink)
        Assert.Equal("Run from the command line", t.ToolAccess)
        Assert.Equal("Any computer with a shell", t.ToolOS)
        ' No contact or citation was added, so both flags are False, yet the objects behind them
        ' are still present rather than Nothing.
        Assert.False(t.boolContact)
        Assert.False(t.boolCitation)
        Assert.NotNull(t.ToolContact)
        Assert.NotNull(t.ToolCite)
    End Sub

    <Fact>
    Public Sub ToolsNeedsDescriptionAndCancelLeavesToolUnchanged()
        Dim orig As New ToolClass With {.ToolDesc = "Old tool", .ToolOS = "Unix", .boolContact = True}
        Dim dlg As New frmTools(orig)
        dlg.Show()
        Assert.Equal("Old tool", dlg.txtDesc.Text)
        ' A single space counts as no description, so OK must be refused.
        dlg.txtDesc.Text = " "
        Assert.Contains("tool description is required", UI.RefusedWith(dlg.btnOK))
        ' Removing the contact and editing a field, then cancelling, keeps the tab's tool.
        dlg.txtDesc.Text = "New tool"
        dlg.btnDelContact.PerformClick()
        ' getUpdated is False, and the tool passed in keeps both its description and its contact
        ' flag, so neither the edit nor the delete may have touched orig.
        dlg.btnCancel.PerformClick()
        Assert.False(dlg.getUpdated())
        Assert.Equal("Old tool", orig.ToolDesc)
        Assert.True(orig.boolContact)
    End Sub

    <Fact>
    Public Sub TaxSysClassKeepsCitationAndModifications()
        Dim cite As New CiteInfo With {.Author = "Smith, J.", .Title = "A classification of roses"}
        Dim lwc As New CiteInfo
        ' Arguments are the citation, the LWC flag, the LWC citation and the modifications text,
        ' which is what txtMods shows.
        Dim dlg As New frmTaxSysClass(cite, False, lwc, "None")
        dlg.Show()
        Assert.Equal("None", dlg.txtMods.Text)
        dlg.txtMods.Text = "Genus Rosa split in two"
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        ' Assert.Same checks that the very objects passed in are handed back.
        Assert.Same(cite, dlg.getCite())
        Assert.False(dlg.getbCiteLWC())
        Assert.Same(lwc, dlg.getCiteLWC())
        Assert.Equal("Genus Rosa split in two", dlg.getMods())
    End Sub

    <Fact>
    Public Sub TaxSysClassRefusesWithoutCitation()
        ' An empty CiteInfo is treated as no citation, and Nothing is passed as the second
        ' citation.
        Dim dlg As New frmTaxSysClass(New CiteInfo, False, Nothing, "")
        dlg.Show()
        dlg.txtMods.Text = "Some changes"
        Assert.Contains("citation is required", UI.RefusedWith(dlg.btnOK))
        Assert.False(dlg.getUpdated())
        ' Even with Nothing passed in, getCiteLWC must return an object.
        Assert.NotNull(dlg.getCiteLWC())
        ' OK was refused, so the dialog is disposed here.
        dlg.Dispose()
    End Sub

End Class
