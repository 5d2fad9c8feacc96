Imports System.Xml

''' <summary>
''' The Analytical Tools, Lineage and Taxonomy tabs: each dialog filled as a user does and
''' confirmed, then the XML the tab's editXMLFile writes (dialogs.md §1.2-1.5).
''' </summary>
Public Class LineageToolsTabTests

    ''' <summary>Fills a citation dialog with the given title and presses OK.</summary>
    Private Shared Function Cite(ByVal w As Form, ByVal sTitle As String) As Boolean
        ' Any window that is not a citation dialog gets False, so a caller's handler can go on to
        ' test its other dialog types. The origin and publication date are fixed here; later tests
        ' assert them as "Smith, J." and "1998".
        Dim d = TryCast(w, frmCiteInfo)
        If d Is Nothing Then Return False
        d.txtOrigin.Text = "Smith, J."
        d.txtPubDate.Text = "1998"
        d.txtTitle.Text = sTitle
        d.btnOK.PerformClick()
        Return True
    End Function

    ''' <summary>
    ''' SelectSingleNode returns Nothing when the path matches no element, so this throws for an
    ''' absent element. The tests check absent elements with SelectSingleNode and Assert.Null
    ''' instead.
    ''' </summary>
    Private Shared Function Text(ByVal sPath As String) As String
        Return frmMain.xmlDoc.SelectSingleNode(sPath).InnerText
    End Function

    <Fact>
    Public Sub AnalyticalToolAddedThroughTheTabIsWrittenAsTool()
        UI.NewRecordOn("frmTabAnalyticalTools")
        ' The handler fills only a frmTools window and presses its OK. Every other window type
        ' returns False.
        Dim shown = UI.Answering(Sub() frmMain.f16.btnToolAdd.PerformClick(), DialogResult.Cancel,
                                 Function(w)
                                     Dim d = TryCast(w, frmTools)
                                     If d Is Nothing Then Return False
                                     d.txtDesc.Text = "Reprojection script"
                                     d.txtLink.Text = "http://example.org/tool"
                                     d.txtAccess.Text = "Run from the command line"
                                     d.txtOS.Text = "Any computer with a shell"
                                     d.btnOK.PerformClick()
                                     Return True
                                 End Function)
        ' No message text was collected while the tool was added.
        Assert.Empty(shown)
        ' The tool list shows only the description, not the link, instructions or computer.
        Assert.Equal({"Reprojection script"}, frmMain.f16.lboxTool.Items.Cast(Of String).ToArray())
        ' The XML checks below read frmMain.xmlDoc, so the list must be written into it first.
        frmMain.f16.editXMLFile()

        ' Assert.Single proves there is exactly one tool element and returns it for the checks
        ' that follow.
        Dim xTool = Assert.Single(frmMain.xmlDoc.SelectNodes("/metadata/idinfo/tool").Cast(Of XmlNode))
        ' The tool must sit directly after secinfo, so the sibling order is checked and not just
        ' the element's presence.
        Assert.Equal("secinfo", xTool.PreviousSibling.Name)
        Assert.Equal("Reprojection script", xTool.SelectSingleNode("tooldesc").InnerText)
        ' The link, the instructions and the computer each go under toolacc, as onlink, toolinst
        ' and toolcomp.
        Assert.Equal("http://example.org/tool", xTool.SelectSingleNode("toolacc/onlink").InnerText)
        Assert.Equal("Run from the command line", xTool.SelectSingleNode("toolacc/toolinst").InnerText)
        Assert.Equal("Any computer with a shell", xTool.SelectSingleNode("toolacc/toolcomp").InnerText)
        ' No contact and no citation entered: neither is written.
        Assert.Null(xTool.SelectSingleNode("toolcont"))
        Assert.Null(xTool.SelectSingleNode("toolcite"))
    End Sub

    <Fact>
    Public Sub SourceAndProcessStepAddedThroughTheTabAreWrittenToLineage()
        UI.NewRecordOn("frmTabLineage")
        ' This one handler answers three kinds of window: the citation, the time period and the
        ' source dialog. Anything else returns False.
        Dim shown = UI.Answering(Sub() frmMain.f24.btnAddSource.PerformClick(), DialogResult.Cancel,
                                 Function(w)
                                     ' Cite is tried first. It returns False for a non-citation
                                     ' window, so control falls through to the time and source
                                     ' checks.
                                     If Cite(w, "Road map of the county") Then Return True
                                     Dim t = TryCast(w, frmTimePeriod)
                                     If t IsNot Nothing Then
                                         t.txtDate.Text = "1998"
                                         t.btnOK.PerformClick()
                                         Return True
                                     End If
                                     Dim d = TryCast(w, frmSourceInfo)
                                     If d Is Nothing Then Return False
                                     d.txtScale.Text = "24000"
                                     d.cboxMedia.Text = "paper"
                                     d.rdoTSingle.Checked = True
                                     d.cboxCurrent.Text = "publication date"
                                     d.txtCiteAbbrv.Text = "MAP1"
                                     d.txtContrib.Text = "<i>road</i> network"
                                     ' The citation and date dialogs open from here: press from the queue.
                                     d.BeginInvoke(New MethodInvoker(Sub()
                                                                         ' The order is citation, then date, then OK. This
                                                                         ' fills srccite and srctime before the source dialog
                                                                         ' closes; pressing OK first would close it with
                                                                         ' neither.
                                                                         d.btnSourceCite.PerformClick()
                                                                         d.btnAddTime.PerformClick()
                                                                         d.btnOK.PerformClick()
                                                                     End Sub))
                                     ' BeginInvoke only posts the clicks to the message queue. The
                                     ' handler therefore returns first, and the nested modal
                                     ' dialogs open afterwards, where this same handler answers
                                     ' them.
                                     Return True
                                 End Function)
        Assert.Empty(shown)
        ' A list row is the citation abbreviation, a colon and two spaces, then the contribution:
        ' "MAP1" + ":  " + "<i>road</i> network".
        Assert.Equal({"MAP1:  <i>road</i> network"}, frmMain.f24.lboxLinSource.Items.Cast(Of String).ToArray())

        ' The same handler pattern is used for the process step; shown is reused for its messages.
        shown = UI.Answering(Sub() frmMain.f24.btnAddProc.PerformClick(), DialogResult.Cancel,
                             Function(w)
                                 Dim d = TryCast(w, frmProcessStep)
                                 If d Is Nothing Then Return False
                                 d.txtDesc.Text = "Digitized the <i>roads</i>."
                                 ' "MAP1" matches the srccitea of the source added above, tying
                                 ' the step to that source.
                                 d.txtUsed.Text = "MAP1"
                                 d.cboxDate.Text = "200403"
                                 d.btnOK.PerformClick()
                                 Return True
                             End Function)
        Assert.Empty(shown)
        Assert.Equal({"Digitized the <i>roads</i>."}, frmMain.f24.lboxProcess.Items.Cast(Of String).ToArray())
        frmMain.f24.editXMLFile()

        Dim sSrc = "/metadata/dataqual/lineage/srcinfo"
        ' Exactly one srcinfo element is expected, so the source was written once.
        Assert.Equal(1, frmMain.xmlDoc.SelectNodes(sSrc).Count)
        Assert.Equal("Smith, J.", Text(sSrc & "/srccite/citeinfo/origin"))
        Assert.Equal("Road map of the county", Text(sSrc & "/srccite/citeinfo/title"))
        ' No larger-work citation was entered, so lworkcit must be absent rather than empty.
        Assert.Null(frmMain.xmlDoc.SelectSingleNode(sSrc & "/srccite/citeinfo/lworkcit"))
        Assert.Equal("24000", Text(sSrc & "/srcscale"))
        Assert.Equal("paper", Text(sSrc & "/typesrc"))
        ' rdoTSingle was checked, so the date typed in the time dialog lands under
        ' sngdate/caldate.
        Assert.Equal("1998", Text(sSrc & "/srctime/timeinfo/sngdate/caldate"))
        Assert.Equal("publication date", Text(sSrc & "/srctime/srccurr"))
        Assert.Equal("MAP1", Text(sSrc & "/srccitea"))
        ' Typed text that looks like markup is written as text.
        Assert.Equal("<i>road</i> network", Text(sSrc & "/srccontr"))

        Dim xStep = Assert.Single(frmMain.xmlDoc.SelectNodes("/metadata/dataqual/lineage/procstep").Cast(Of XmlNode))
        ' Process steps must follow the source information, so the element order is checked.
        Assert.Equal("srcinfo", xStep.PreviousSibling.Name)
        Assert.Equal("Digitized the <i>roads</i>.", xStep.SelectSingleNode("procdesc").InnerText)
        Assert.Equal("MAP1", xStep.SelectSingleNode("srcused").InnerText)
        Assert.Equal("200403", xStep.SelectSingleNode("procdate").InnerText)
        ' No process contact was entered, so proccont is not written.
        Assert.Null(xStep.SelectSingleNode("proccont"))
    End Sub

    <Fact>
    Public Sub ClassificationSystemAddedThroughTheTabIsWrittenAsClasssys()
        UI.NewRecordOn("frmTabTaxonomy")
        ' The handler answers the citation dialog through Cite, and otherwise only frmTaxSysClass.
        Dim shown = UI.Answering(Sub() frmMain.f14.btnAddTaxSys.PerformClick(), DialogResult.Cancel,
                                 Function(w)
                                     If Cite(w, "A classification of roses") Then Return True
                                     Dim d = TryCast(w, frmTaxSysClass)
                                     If d Is Nothing Then Return False
                                     d.txtMods.Text = "Genus Rosa split in two"
                                     ' The citation dialog opens from here: press from the queue.
                                     d.BeginInvoke(New MethodInvoker(Sub()
                                                                         ' The citation is pressed before OK so that classcit
                                                                         ' is filled when the system dialog closes.
                                                                         d.btnCite.PerformClick()
                                                                         d.btnOK.PerformClick()
                                                                     End Sub))
                                     Return True
                                 End Function)
        Assert.Empty(shown)
        ' One system fills two rows. The first is "cite: " with the origin, a dash and the title;
        ' the second is the modifications, indented by two spaces.
        Assert.Equal({"cite: Smith, J. — A classification of roses", "  modifications: Genus Rosa split in two"},
                     frmMain.f14.lboxTaxSys.Items.Cast(Of String).ToArray())
        frmMain.f14.editXMLFile()

        Dim xSys = Assert.Single(frmMain.xmlDoc.SelectNodes("/metadata/idinfo/taxonomy/taxonsys/classsys").Cast(Of XmlNode))
        Assert.Equal("A classification of roses", xSys.SelectSingleNode("classcit/citeinfo/title").InnerText)
        Assert.Equal("Smith, J.", xSys.SelectSingleNode("classcit/citeinfo/origin").InnerText)
        ' The publication date comes from the fixed value in Cite, not from this test.
        Assert.Equal("1998", xSys.SelectSingleNode("classcit/citeinfo/pubdate").InnerText)
        Assert.Equal("Genus Rosa split in two", xSys.SelectSingleNode("classmod").InnerText)
    End Sub

    <Fact>
    Public Sub VoucherWithATypedSpecimenIsAddedAndOpensForEditWithOKEnabled()
        UI.NewRecordOn("frmTabTaxonomy")
        ' OK's enabled state is recorded three times: after the specimen is typed and before any
        ' repository exists, after the repository is set and the specimen cleared, and after the
        ' specimen is typed again. The expected False, False, True shows OK stays disabled until
        ' both are present.
        Dim okStates As New List(Of Boolean)
        Dim shown = UI.Answering(Sub() frmMain.f14.btnAddVoucher.PerformClick(), DialogResult.Cancel,
                                 Function(w)
                                     Dim c = TryCast(w, frmContact)
                                     If c IsNot Nothing Then
                                         ' The organization choice puts the name under
                                         ' cntorgp/cntorg, which is the path asserted below.
                                         c.rdoOrganization.Checked = True
                                         c.txtOrganization.Text = "Seed Bank"
                                         c.btnOK.PerformClick()
                                         Return True
                                     End If
                                     Dim d = TryCast(w, frmVouchers)
                                     If d Is Nothing Then Return False
                                     d.cboxSpecimen.Text = "seed packets"
                                     okStates.Add(d.btnOK.Enabled)
                                     ' The contact dialog opens from here: press from the queue.
                                     d.BeginInvoke(New MethodInvoker(Sub()
                                                                         ' btnEdit opens the contact dialog, which the
                                                                         ' frmContact branch of this same handler answers.
                                                                         d.btnEdit.PerformClick()
                                                                         d.cboxSpecimen.Text = ""
                                                                         okStates.Add(d.btnOK.Enabled)
                                                                         d.cboxSpecimen.Text = "seed packets"
                                                                         okStates.Add(d.btnOK.Enabled)
                                                                         ' Cancel is the fallback so the dialog never stays
                                                                         ' open. Cancelling would leave no voucher and fail
                                                                         ' the Single assertion below.
                                                                         If d.btnOK.Enabled Then d.btnOK.PerformClick() Else d.btnCancel.PerformClick()
                                                                     End Sub))
                                     Return True
                                 End Function)
        Assert.Empty(shown)
        Assert.Equal({False, False, True}, okStates)
        frmMain.f14.editXMLFile()
        Dim xVoucher = Assert.Single(frmMain.xmlDoc.SelectNodes("/metadata/idinfo/taxonomy/taxonsys/vouchers").Cast(Of XmlNode))
        Assert.Equal("seed packets", xVoucher.SelectSingleNode("specimen").InnerText)
        Assert.Equal("Seed Bank", xVoucher.SelectSingleNode("reposit/cntinfo/cntorgp/cntorg").InnerText)

        Dim okOnEdit As Boolean = False
        ' Edit works on the selected row, so the only voucher is selected first.
        frmMain.f14.lboxVouchers.SelectedIndex = 0
        UI.Answering(Sub() frmMain.f14.btnEditVoucher.PerformClick(), DialogResult.Cancel,
                     Function(w)
                         Dim d = TryCast(w, frmVouchers)
                         If d Is Nothing Then Return False
                         okOnEdit = d.btnOK.Enabled
                         d.btnCancel.PerformClick()
                         Return True
                     End Function)
        ' On reopening, specimen and repository are both loaded, so OK is enabled without any
        ' typing.
        Assert.True(okOnEdit)
    End Sub

    ''' <summary>Opens a copy of sBase with the given taxonomy, through File > Open.</summary>
    Private Shared Sub OpenWithTaxonomy(ByVal f As frmMain, ByVal sBase As String, ByVal sTaxonomy As String)
        Dim xmlIn As New XmlDocument
        xmlIn.Load(sBase)
        ' The taxonomy becomes the last child of the first idinfo found. Setting InnerXml reparses
        ' the whole content, so sTaxonomy must be a well-formed fragment or an XmlException
        ' follows.
        xmlIn.SelectSingleNode("//idinfo").InnerXml &= "<taxonomy>" & sTaxonomy & "</taxonomy>"
        ' Named after sBase: the record open before is written into its own file as it is left.
        xmlIn.Save("taxonomy-" & IO.Path.GetFileName(sBase))
        ' The copy is saved in the working directory. OpenFile then copies it again under an
        ' "open-" prefix, and no message may be shown.
        Assert.Empty(MainWindowTests.OpenFile(f, "taxonomy-" & IO.Path.GetFileName(sBase)))
    End Sub

    <Fact>
    Public Sub OpeningASecondRecordShowsOnlyItsRowsAndEditsTheChosenOne()
        Dim f = UI.MainWindow()
        ' Two ider contacts whose person names are filled in from {0} and {1}. The voice numbers
        ' only make each contact complete.
        Dim sIders = "<taxonsys><ider><cntinfo><cntperp><cntper>{0}</cntper></cntperp><cntvoice>1</cntvoice></cntinfo></ider>" &
                     "<ider><cntinfo><cntperp><cntper>{1}</cntper></cntperp><cntvoice>2</cntvoice></cntinfo></ider></taxonsys>"
        OpenWithTaxonomy(f, "data/entdist.xml", String.Format(sIders, "Ann Lee", "Bo Chen"))
        UI.ShowTab(f, "frmTabDistributors")
        ' Selecting the first distributor of the first record shows one standard order row.
        frmMain.f61.lboxDistrib.SelectedIndex = 0
        Assert.Equal(1, frmMain.f61.lboxStdOrder.Items.Count)

        OpenWithTaxonomy(f, "data/sample.xml", String.Format(sIders, "Cy Diaz", "Di Park"))
        ' After the second record opens, the distributor tab keeps no row or text from the first
        ' record.
        Assert.Empty(frmMain.f61.lboxStdOrder.Items)
        Assert.Equal("", frmMain.f61.txtResDesc.Text)
        UI.ShowTab(f, "frmTabTaxonomy")
        ' The identifier list holds the second record's names only.
        Assert.Equal({"Cy Diaz", "Di Park"}, frmMain.f14.lboxTaxID.Items.Cast(Of String).ToArray())
        Dim sEdited As String = ""
        frmMain.f14.lboxTaxID.SelectedIndex = 0
        UI.Answering(Sub() frmMain.f14.btnEditTaxID.PerformClick(), DialogResult.Cancel,
                     Function(w)
                         Dim c = TryCast(w, frmContact)
                         If c Is Nothing Then Return False
                         sEdited = c.txtPerson.Text
                         c.btnCancel.PerformClick()
                         Return True
                     End Function)
        ' Edit opened the contact of row 0, not of some other row.
        Assert.Equal("Cy Diaz", sEdited)
        frmMain.f14.lboxTaxID.SelectedIndex = 1
        ' Deleting row 1 leaves only Cy Diaz, which the write and the two checks below confirm.
        ' Text reads the first match.
        frmMain.f14.btnDelTaxID.PerformClick()
        frmMain.f14.editXMLFile()
        Assert.Equal("Cy Diaz", Text("//taxonsys/ider/cntinfo/cntperp/cntper"))
        Assert.Single(frmMain.xmlDoc.SelectNodes("//taxonsys/ider"))
    End Sub

    <Fact>
    Public Sub ARankNotInTheListIsAddedAndAnOpenedOneEdited()
        Dim f = UI.MainWindow()
        ' A Species with a Subspecies nested inside its own taxoncl.
        OpenWithTaxonomy(f, "data/sample.xml", "<taxoncl><taxonrn>Species</taxonrn><taxonrv>Quercus alba</taxonrv>" &
                         "<taxoncl><taxonrn>Subspecies</taxonrn><taxonrv>Quercus alba alba</taxonrv></taxoncl></taxoncl>")
        UI.ShowTab(f, "frmTabTaxonomy")
        ' Species, then Subspecies: a Variety under the Species, then the Subspecies edited.
        For Each row In {0, 1}
            frmMain.f14.lboxLinneaus.SelectedIndex = row
            Dim bOK As Boolean = False
            ' Row 0 adds a rank under the selected Species; row 1 edits the selected Subspecies.
            UI.Answering(Sub() If row = 0 Then frmMain.f14.btnAddTaxRank.PerformClick() Else frmMain.f14.btnEditTaxRank.PerformClick(),
                         DialogResult.Cancel,
                         Function(w)
                             Dim d = TryCast(w, frmTaxonClass)
                             If d Is Nothing Then Return False
                             ' A rank name is typed only when adding. "Variety" is typed as free
                             ' text rather than picked.
                             If row = 0 Then d.cboxRName.Text = "Variety"
                             d.txtRValue.Text = If(row = 0, "Quercus alba var. repanda", "Quercus alba subsp. alba")
                             ' OK's state is captured before it is pressed and asserted
                             ' afterwards. Cancel is only a fallback so the dialog closes.
                             bOK = d.btnOK.Enabled
                             If bOK Then d.btnOK.PerformClick() Else d.btnCancel.PerformClick()
                             Return True
                         End Function)
            Assert.True(bOK)
        Next
        frmMain.f14.editXMLFile()
        Assert.Equal("Quercus alba subsp. alba", Text("//taxoncl/taxoncl[taxonrn='Subspecies']/taxonrv"))
        ' The Variety must be a child of the taxoncl whose value is "Quercus alba", not a sibling
        ' of it.
        Assert.Equal("Quercus alba var. repanda", Text("//taxoncl[taxonrv='Quercus alba']/taxoncl[taxonrn='Variety']/taxonrv"))
    End Sub

    <Fact>
    Public Sub AMethodIdentifierWithATypedThesaurusIsSavedAndReopensEditable()
        Dim f = UI.NewRecordOn("frmTabLineage")
        Dim okStates As New List(Of Boolean)
        Dim sShown As String = ""
        ' The same answer serves both the add and the later edit of the method.
        Dim answer = Function(w As Form)
                         Dim id = TryCast(w, frmMethodID)
                         If id IsNot Nothing Then
                             ' Empty keywords means the first pass, so keyword and thesaurus are
                             ' typed. On the edit pass both are loaded from the file and left as
                             ' they are, so sShown records the loaded thesaurus.
                             If id.txtKeywords.Text = "" Then
                                 id.txtKeywords.Text = "soil moisture"
                                 id.cboxThesaurus.Text = "GCMD Science Keywords"
                             End If
                             sShown = id.cboxThesaurus.Text
                             ' Each pass adds one entry, so the two passes give {True, True}.
                             okStates.Add(id.btnOK.Enabled)
                             If id.btnOK.Enabled Then id.btnOK.PerformClick() Else id.btnCancel.PerformClick()
                             Return True
                         End If
                         Dim m = TryCast(w, frmMethod)
                         If m Is Nothing Then Return False
                         ' The identifier dialog opens from here: press from the queue.
                         Return UI.Later(m, Sub()
                                                m.cboxMType.SelectedIndex = 0
                                                m.txtMDesc.Text = "Soil cores"
                                                ' On a new method Items.Count - 1 is -1, which
                                                ' clears the selection. After reopening, the one
                                                ' identifier is at index 0.
                                                m.lboxMID.SelectedIndex = m.lboxMID.Items.Count - 1
                                                ' Add runs when there is no identifier, and Edit on
                                                ' the one that was reopened.
                                                If m.lboxMID.Items.Count = 0 Then m.btnAddID.PerformClick() Else m.btnEditID.PerformClick()
                                                m.btnOK.PerformClick()
                                            End Sub)
                     End Function
        UI.Answering(Sub() frmMain.f24.btnAddMeth.PerformClick(), DialogResult.Cancel, answer)
        MainWindowTests.SaveAs(f, "methkt.xml")
        ' Text reads frmMain.xmlDoc, not the saved file.
        Assert.Equal("GCMD Science Keywords", Text("//method/methodid/methkt"))

        MainWindowTests.OpenFile(f, "methkt.xml")
        UI.ShowTab(f, "frmTabLineage")
        frmMain.f24.lboxMeth.SelectedIndex = 0
        ' The edit pass reuses answer, which presses the identifier's Edit because the list is no
        ' longer empty.
        UI.Answering(Sub() frmMain.f24.btnEditMeth.PerformClick(), DialogResult.Cancel, answer)
        Assert.Equal({True, True}, okStates)
        ' The typed thesaurus, which is not picked from the list, is shown again on reopening.
        Assert.Equal("GCMD Science Keywords", sShown)
        Assert.Equal("GCMD Science Keywords", Text("//method/methodid/methkt"))
        Assert.Equal("soil moisture", Text("//method/methodid/methkey"))
    End Sub

End Class
