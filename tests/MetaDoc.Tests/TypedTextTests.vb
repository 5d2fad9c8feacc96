Imports System.IO
Imports System.Xml

''' <summary>Text as a user types it: an "&amp;" in a field, and lines ended by a line feed alone (Mono).</summary>
Public Class TypedTextTests

    <Fact>
    Public Sub AmpersandIsSavedEscapedAndReopensAsTyped()
        ' Starts an empty record with the attribute accuracy tab shown, so its Add button can be
        ' pressed.
        Dim f = UI.NewRecordOn("frmTabAttributeAccuracy")
        ' The answer types text containing "&" into the accuracy dialog and presses OK. Returning
        ' True marks the dialog as dealt with, so nothing is collected and shown must stay empty.
        Dim shown = UI.Answering(Sub() frmMain.f21.btnAddAttribAcc.PerformClick(), DialogResult.Cancel,
                                 Function(w)
                                     Dim d = TryCast(w, frmAttribAcc)
                                     If d Is Nothing Then Return False
                                     d.txtValue.Text = "95% & more"
                                     d.txtExplain.Text = "Checked by Smith & Jones"
                                     d.btnOK.PerformClick()
                                     Return True
                                 End Function)
        Assert.Empty(shown)
        MainWindowTests.SaveAs(f, "ampersand.xml")
        ' In the saved file the ampersand is escaped as &amp;, as XML requires.
        Assert.Contains("<attracce>Checked by Smith &amp; Jones</attracce>", File.ReadAllText("ampersand.xml"))

        ' Open writes the record in full from the tabs, the "&" among it.
        Assert.Empty(MainWindowTests.OpenFile(f, "ampersand.xml"))
        ' After reopening, the list entry joins value and explanation with a colon and two spaces,
        ' with the "&" back as typed.
        Assert.Equal({"95% & more:  Checked by Smith & Jones"}, frmMain.f21.lboxAttribAcc.Items.Cast(Of String).ToArray())
        Dim xSaved = MainWindowTests.SaveAs(f, "ampersand2.xml")
        ' Saving again from the reopened tabs still gives "95% & more", so the reopen did not
        ' escape the text a second time.
        Assert.Equal("95% & more", xSaved.SelectSingleNode("//qattracc/attraccv").InnerText)
    End Sub

    <Fact>
    Public Sub KeywordLinesEndedByALineFeedAreWrittenAsSeparateElements()
        UI.NewRecordOn("frmTabTaxonomy")
        UI.Answering(Sub() frmMain.f14.btnAddTaxKey.PerformClick(), DialogResult.Cancel,
                     Function(w)
                         Dim d = TryCast(w, frmTaxKey)
                         If d Is Nothing Then Return False
                         ' A bare line feed separates the two keywords.
                         d.txtTaxKeys.Text = "plants" & vbLf & "Juncus"
                         d.btnOK.PerformClick()
                         Return True
                     End Function)
        ' editXMLFile writes the tab into frmMain.xmlDoc directly, without saving a file.
        frmMain.f14.editXMLFile()
        Assert.Equal({"plants", "Juncus"}, frmMain.xmlDoc.SelectNodes("//keywtax/taxonkey").Cast(Of XmlNode).Select(Function(x) x.InnerText).ToArray())

        Dim meth As New MethodClass
        ' The text up to "£" is not written as a keyword, and the empty line between the two
        ' keywords produces no element.
        meth.MethodID.Add("None£soil texture" & vbLf & vbLf & "organic matter")
        ' Added to the shared cMethods collection so that the next editXMLFile call writes it.
        frmTabLineage.cMethods.Add(meth)
        frmMain.f24.editXMLFile()
        Assert.Equal({"soil texture", "organic matter"}, frmMain.xmlDoc.SelectNodes("//method/methodid/methkey").Cast(Of XmlNode).Select(Function(x) x.InnerText).ToArray())
    End Sub

    <Fact>
    Public Sub TypedDatumsAreSavedTypedEncodingsAreNotAndNewResetsATypedStandard()
        Dim f = UI.NewRecordOn("frmTabVerticalCoordinate")
        frmMain.f42.cboxAltDatum.Text = "Local Mean Sea Level 1990"
        frmMain.f42.cboxAltEncode.Text = "Elevations in a separate table"
        frmMain.f42.cboxDepthDatum.Text = "Lake level 1990"
        frmMain.f42.cboxDepthEncode.Text = "Depths in a separate table"
        ' Datums typed in are saved as typed, but typed encodings are not among the list, so they
        ' are saved empty.
        Dim xSaved = MainWindowTests.SaveAs(f, "vertdatum.xml")
        ' An encoding is one of the listed values.
        Assert.Equal({"Local Mean Sea Level 1990", "", "Lake level 1990", ""},
                     {"altdatum", "altenc", "depthdn", "depthem"}.Select(Function(s) xSaved.SelectSingleNode("//vertdef//" & s).InnerText))

        ' A standard name typed over the first entry is not kept for the next record.
        frmMain.f71.cboxStdName.Text = "Lake survey profile"
        ' tool_New, with the question about saving the old record answered No, resets the typed
        ' standard name to the first list item.
        UI.Answering(Sub() f.tool_New.PerformClick(), DialogResult.No)
        Assert.Equal(frmMain.f71.cboxStdName.Items(0), frmMain.f71.cboxStdName.Text)
    End Sub

End Class
