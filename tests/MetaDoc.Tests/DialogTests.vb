''' <summary>The dialogs of the first commit, driven as a user does: fill, press OK, read.</summary>
Public Class DialogTests

    <Fact>
    Public Sub TaxKeyEmptyThesaurusBecomesNoneAndNeedsKeywords()
        ' Starting from an empty string gives empty thesaurus and keyword boxes.
        Dim dlg As New frmTaxKey("")
        dlg.Show()
        dlg.txtTaxSource.Text = ""
        dlg.txtTaxKeys.Text = "fungi"
        ' OK is enabled by hand so the click reaches the handler, which then does its own
        ' checking.
        dlg.btnOK.Enabled = True
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        ' An empty source is written as "None" before the separator.
        Assert.Equal("None£fungi", dlg.getTaxKeys())

        Dim dlg2 As New frmTaxKey("Source£x")
        dlg2.Show()
        dlg2.txtTaxKeys.Text = ""
        dlg2.btnOK.Enabled = True
        ' With OK enabled the handler still refuses empty keywords and leaves getUpdated False.
        Dim shown = UI.Answering(Sub() dlg2.btnOK.PerformClick())
        Assert.Contains("Need some keywords", Assert.Single(shown))
        Assert.False(dlg2.getUpdated())
        dlg2.Dispose()
    End Sub

    <Fact>
    Public Sub AttribAccJoinsValueAndExplanationAndNeedsBoth()
        ' With both parts blank, the value box starts as "Unknown".
        Dim dlg As New frmAttribAcc("£")
        dlg.Show()
        Assert.Equal("Unknown", dlg.txtValue.Text)
        dlg.txtValue.Text = "95%"
        dlg.txtExplain.Text = "Field check"
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        Assert.Equal("95%£Field check", dlg.getAttrib())

        Dim dlg2 As New frmAttribAcc("1£old")
        dlg2.Show()
        dlg2.txtExplain.Text = ""
        ' Emptying the explanation disables OK; Cancel then returns the original text unchanged.
        Assert.False(dlg2.btnOK.Enabled)
        dlg2.btnCancel.PerformClick()
        Assert.Equal("1£old", dlg2.getAttrib())

        ' An explanation may hold the delimiter.
        Dim dlg3 As New frmAttribAcc("95%£Costs £5 a sample")
        dlg3.Show()
        Assert.Equal("Costs £5 a sample", dlg3.txtExplain.Text)
        dlg3.btnOK.PerformClick()
        ' The round trip keeps the "£" inside the explanation, so only the first separator divides
        ' value from explanation.
        Assert.Equal("95%£Costs £5 a sample", dlg3.getAttrib())
    End Sub

    <Fact>
    Public Sub AttribDatesPadsTheYearAndDropsADayWithoutAMonth()
        Dim dlg As New frmAttribDates("2019031")
        dlg.Show()
        ' Year 45 is padded to four digits, "0045"; month index 0 leaves the start date as that
        ' year alone, so the day 15 chosen next is not written.
        dlg.numYear.Value = 45
        dlg.cboxMonth.SelectedIndex = 0
        dlg.cboxDay.SelectedItem = "15"
        dlg.rdoEndAlso.Checked = True
        dlg.numYear2.Value = 2020
        ' The end date takes year, month "03" and day 15, giving "20200315" after the separator.
        dlg.cboxMonth2.SelectedIndex = dlg.cboxMonth2.FindString("03")
        dlg.cboxDay2.SelectedItem = "15"
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        Dim parts = dlg.getAttribDate().Split("£"c)
        Assert.Equal("0045", parts(0))
        Assert.Equal("20200315", parts(1))
    End Sub

    <Fact>
    Public Sub TaxonClassWritesTheRankOnlyOnOK()
        Dim rank As New TaxonClass
        rank.RankName = "Genus"
        rank.RankValue = "Quercus"
        Dim dlg As New frmTaxonClass(rank)
        dlg.Show()
        dlg.txtRValue.Text = ""
        Assert.False(dlg.btnOK.Enabled)
        ' Cancel leaves RankValue as it was on the object passed in.
        dlg.btnCancel.PerformClick()
        Assert.Equal("Quercus", rank.RankValue)
        dlg = New frmTaxonClass(rank)
        dlg.Show()
        dlg.txtRValue.Text = "Acer"
        dlg.txtCommon.Text = "maple"
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        Assert.Equal("Acer", dlg.getTaxRank().RankValue)
        ' After OK, CommonName appears on the same TaxonClass object that was passed in.
        Assert.Equal("maple", rank.CommonName)
    End Sub

    <Fact>
    Public Sub MethodIDNeedsKeywordsAndAThesaurus()
        Dim dlg As New frmMethodID()
        dlg.Show()
        dlg.txtKeywords.Text = "soil"
        ' Keywords alone keep OK disabled until a thesaurus is chosen.
        Assert.False(dlg.btnOK.Enabled)
        dlg.cboxThesaurus.SelectedIndex = 0
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getUpdated())
        ' The description is the chosen thesaurus text, then "£", then the keywords.
        Assert.Equal(dlg.cboxThesaurus.Items(0).ToString() & "£soil", dlg.getKeyDesc())
    End Sub

End Class
