Public Class DialogTests

    <Fact>
    Public Sub TaxKeyEmptyThesaurusBecomesNoneAndNeedsKeywords()
        Dim dlg As New frmTaxKey("")
        dlg.Show()
        dlg.txtTaxSource.Text = ""
        dlg.txtTaxKeys.Text = "fungi"
        dlg.btnOK.Enabled = True
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        Assert.Equal("None£fungi", dlg.getTaxKeys())

        Dim dlg2 As New frmTaxKey("Source£x")
        dlg2.Show()
        dlg2.txtTaxKeys.Text = ""
        dlg2.btnOK.Enabled = True
        Dim shown = UI.Answering(Sub() dlg2.btnOK.PerformClick())
        Assert.Single(shown)
        Assert.Contains("Need some keywords", shown(0))
        Assert.False(dlg2.getUpdated())
        dlg2.Dispose()
    End Sub

End Class
