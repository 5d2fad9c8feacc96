Imports System.Xml

''' <summary>The Basic Information tab: its time period and citation, through the main window.</summary>
Public Class BasicInfoTests

    <Fact>
    Public Sub APeriodEnteredOnTheTabIsSavedAndReadBack()
        ' f is passed to SaveAs and OpenFile below, so the same main window saves and reopens the
        ' record.
        Dim f = UI.NewRecordOn("frmTabBasicInfo")
        frmMain.f11.rdoTRange.Checked = True
        ' The range option is chosen first, so the two dates entered are stored as one begin/end
        ' pair.
        UI.Answering(Sub() frmMain.f11.btnAddTime.PerformClick(), DialogResult.Cancel, UI.Dates("20030501", "20030930"))
        frmMain.f11.txtAbstract.Text = "Soundings."
        Dim xSaved = MainWindowTests.SaveAs(f, "period.xml")
        ' Only the range form of the period has rngdates, so finding the end date there shows the
        ' range choice was written.
        Assert.Equal("20030930", xSaved.SelectSingleNode("/metadata/idinfo/timeperd/timeinfo/rngdates/enddate").InnerText)

        ' Reopening checks that Open restores the range option, the list entry in its "begin: …
        ' end: …" form with two spaces, and the abstract.
        MainWindowTests.OpenFile(f, "period.xml")
        Assert.True(frmMain.f11.rdoTRange.Checked)
        Assert.Equal({"begin: 20030501  end: 20030930"}, frmMain.f11.lboxTime.Items.Cast(Of String).ToArray())
        Assert.Equal("Soundings.", frmMain.f11.txtAbstract.Text)
    End Sub

    <Fact>
    Public Sub TheTabRefusesAnEmptyDateAndASecondSingleDate()
        Dim f = UI.NewRecordOn("frmTabBasicInfo")
        frmMain.f11.rdoTSingle.Checked = True
        Dim shown = UI.Answering(Sub() frmMain.f11.btnAddTime.PerformClick(), DialogResult.Cancel,
                                 Function(w)
                                     Dim dlg = TryCast(w, frmTimePeriod)
                                     If dlg Is Nothing Then Return False
                                     ' OK shows its message from inside this answer: click from the queue.
                                     dlg.BeginInvoke(New MethodInvoker(Sub()
                                                                           ' OK with no date gives the one refusal checked
                                                                           ' below; Cancel then closes the dialog so the click
                                                                           ' on btnAddTime can return.
                                                                           dlg.btnOK.PerformClick()
                                                                           dlg.btnCancel.PerformClick()
                                                                       End Sub))
                                     Return True
                                 End Function)
        Assert.Contains("Need a Calendar Date", Assert.Single(shown))
        ' The refused entry adds nothing to the shared IDtimeper list.
        Assert.Equal(0, frmTabBasicInfo.IDtimeper.Count)

        UI.Answering(Sub() frmMain.f11.btnAddTime.PerformClick(), DialogResult.Cancel, UI.Dates("2004"))
        ' In single-date mode one date is allowed, so this second click is refused once "2004" is
        ' held.
        shown = UI.Answering(Sub() frmMain.f11.btnAddTime.PerformClick())
        Assert.Contains("already has its date", Assert.Single(shown))
        ' Unknown is written as a calendar date "Unknown", which Open reads back as unknown.
        frmMain.f11.rdoTUnknown.Checked = True
        ' editXMLFile writes the tab into frmMain.xmlDoc without saving a file, so the written
        ' date is read straight from that document.
        frmMain.f11.editXMLFile()
        Assert.Equal("Unknown", frmMain.xmlDoc.SelectSingleNode("/metadata/idinfo/timeperd/timeinfo/sngdate/caldate").InnerText)
    End Sub

End Class
