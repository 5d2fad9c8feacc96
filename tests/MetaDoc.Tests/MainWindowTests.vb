Imports System.IO
Imports System.Xml

''' <summary>The main window's jobs, through its menus and routines as a user runs them.</summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Opens a copy of a file through File > Open, answering the file dialog (the program writes
    ''' into the file it works on).
    ''' </summary>
    Friend Shared Function OpenFile(ByVal f As frmMain, ByVal sFile As String) As List(Of String)
        ' Overwrite is True, so opening the same file again replaces the earlier copy.
        File.Copy(sFile, "open-" & Path.GetFileName(sFile), True)
        ' File.Delete does not throw on a missing file. A sample.html from an earlier export
        ' cannot satisfy the export test's reads.
        File.Delete("sample.html")
        ' The copy's full path goes to the file dialog, and frmMain.strFileToSave holds it
        ' afterwards, as open-sample.xml in the not-XML test.
        sFile = "open-" & Path.GetFileName(sFile)
        ' A record changed by an earlier step asks to be saved first: No.
        Return UI.Answering(Sub() f.OpenToolStripMenuItem.PerformClick(), DialogResult.No,
                            Function(w) UI.ChooseFile(w, Path.GetFullPath(sFile))).
            FindAll(Function(m) Not m.Contains("has been changed"))
    End Function

    ''' <summary>Saves through File > Save As, answering the file dialog.</summary>
    Friend Shared Function SaveAs(ByVal f As frmMain, ByVal sFile As String) As XmlDocument
        ' The file is deleted first, so Load reads only what this save wrote; if nothing was
        ' written, Load throws.
        File.Delete(sFile)
        UI.Answering(Sub() f.SaveAsToolStripMenuItem.PerformClick(), DialogResult.No,
                     Function(w) UI.ChooseFile(w, Path.GetFullPath(sFile)))
        Dim xmlSaved As New XmlDocument
        ' The saved file is read from disk rather than from xmlDoc, so processing instructions at
        ' document level are checked as well.
        xmlSaved.Load(sFile)
        Return xmlSaved
    End Function

    ''' <summary>Path and text of every leaf element that holds a value.</summary>
    Friend Shared Function Values(ByVal xml As XmlDocument) As List(Of String)
        Dim result As New List(Of String)
        ' Leaf elements with no child elements and some non-whitespace text.
        For Each x As XmlNode In xml.SelectNodes("//*[not(*) and normalize-space(.) != '']")
            Dim sPath As String = ""
            Dim p As XmlNode = x
            ' Walking up stops at the document node, which is not an element. For example, mettc
            ' holding "universal time" gives "/metadata/metainfo/mettc=universal time". Paths
            ' carry no position, so repeated siblings give equal strings.
            Do While p.NodeType = XmlNodeType.Element
                sPath = "/" & p.Name & sPath
                p = p.ParentNode
            Loop
            result.Add(sPath & "=" & x.InnerText.Trim)
        Next
        Return result
    End Function

    <Fact>
    Public Sub LoadsTheTreeAndShowsTheSelectedTab()
        Dim f = UI.MainWindow()
        ' Seven top-level nodes with 23 children between them.
        Assert.Equal(7, f.form_Treeview.Nodes.Count)
        Assert.Equal(23, f.form_Treeview.Nodes.Cast(Of TreeNode).Sum(Function(n) n.Nodes.Count))
        ' Child 1 of node 3 shows a two-tab control with its second tab selected.
        f.form_Treeview.SelectedNode = f.form_Treeview.Nodes(3).Nodes(1)
        Assert.Equal(2, f.form_TabControl.TabCount)
        Assert.Equal(1, f.form_TabControl.SelectedIndex)
        Assert.True(frmMain.f42.Visible)
    End Sub

    <Fact>
    Public Sub OpenAndSaveKeepTheRecord()
        Dim f = UI.MainWindow()
        Assert.Empty(OpenFile(f, "data/sample.xml"))
        Dim xmlIn As New XmlDocument
        xmlIn.Load("data/sample.xml")
        Dim saved = Values(SaveAs(f, "saved.xml"))
        ' Every input value must appear in the saved file. Except is one-way, so the save may add
        ' values.
        Assert.Empty(Values(xmlIn).Except(saved))
    End Sub

    <Fact>
    Public Sub NewAfterOpenHoldsNoneOfTheOldValues()
        Dim f = UI.MainWindow()
        OpenFile(f, "data/sample.xml")
        frmMain.f22.txtLogic.Text = "Changed."
        ' The change and the flag make New ask whether to save. No discards the record.
        frmMain.isFileModified = True
        Dim asked = UI.Answering(Sub() f.tool_New.PerformClick(), DialogResult.No)
        Assert.Contains("save the changes", Assert.Single(asked))
        Dim xmlIn As New XmlDocument
        xmlIn.Load("data/sample.xml")
        ' The time convention is the user's setting and stays as the opened record left it.
        Assert.Equal(3, f.getTimeStyle())
        ' mettc is the only value the new record shares with the opened one.
        Assert.Equal({"/metadata/metainfo/mettc=universal time"}, Values(xmlIn).Intersect(Values(SaveAs(f, "new.xml"))))
        ' Local sets the time style back to 1, as the time-format test shows.
        f.LocalToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub LeavingATabWritesItAndMarksTheRecordChanged()
        Dim f = UI.NewRecordOn("frmTabBasicInfo")
        ' Focus must succeed so that moving it to the tree raises the tab's Leave.
        Assert.True(frmMain.f11.txtAbstract.Focus())
        ' Focus may have left another tab, which writes it: the record starts unchanged here.
        frmMain.isFileModified = False
        frmMain.f11.txtAbstract.Text = "Typed, then left."
        f.form_Treeview.Focus()
        Assert.True(frmMain.isFileModified)
        Assert.Equal("Typed, then left.", frmMain.xmlDoc.SelectSingleNode("/metadata/idinfo/descript/abstract").InnerText)
    End Sub

    <Fact>
    Public Sub TextTypedBeforeNewOpenOrCloseIsAskedToBeSaved()
        Dim f = UI.NewRecordOn("frmTabBasicInfo")
        Const sTyped As String = "Typed, then closed."
        ' Typed in a tab that writes on its own Leave, in a field that writes on its own Leave, and
        ' a keyword set added through its dialog, which the Keywords tab writes as it is left.
        Dim changes As New Dictionary(Of String, Action) From {
            {"/metadata/idinfo/descript/abstract", Sub()
                                                       UI.ShowTab(f, "frmTabBasicInfo")
                                                       Assert.True(frmMain.f11.txtAbstract.Focus())
                                                       frmMain.f11.txtAbstract.Text = sTyped
                                                   End Sub},
            {"/metadata/metainfo/metsi/metshd", Sub()
                                                    UI.ShowTab(f, "frmTabConstraintsSecurity")
                                                    Assert.True(frmMain.f73.txtMRSecDesc.Focus())
                                                    frmMain.f73.txtMRSecDesc.Text = sTyped
                                                End Sub},
            {"/metadata/idinfo/keywords/theme/themekey", Sub()
                                                             UI.ShowTab(f, "frmTabKeywords")
                                                             UI.Answering(Sub() frmMain.f13.btnThemeAdd.PerformClick(), DialogResult.OK,
                                                                          Function(w)
                                                                              CType(w, frmKeywords).txtKeywords.Text = sTyped
                                                                              CType(w, frmKeywords).btnOK.PerformClick()
                                                                              Return True
                                                                          End Function)
                                                         End Sub}}
        ' Three ways of closing times three changes gives nine rounds.
        For Each closing As Action In New Action() {Sub() f.tool_New.PerformClick(), Sub() f.OpenToolStripMenuItem.PerformClick(), Sub() f.Close()}
            For Each change In changes
                ' Each round starts from a new record, discarding the previous change with No.
                UI.Answering(Sub() f.tool_New.PerformClick(), DialogResult.No)
                change.Value.Invoke()
                ' Cancel keeps the record and the window.
                Dim asked = UI.Answering(closing, DialogResult.Cancel, Function(w) UI.ChooseFile(w, Path.GetFullPath("data/sample.xml")))
                ' Exactly one message, the save question, is shown. The change is already in
                ' xmlDoc, written before the question.
                Assert.Contains("has been changed", Assert.Single(asked))
                Assert.Equal(sTyped, frmMain.xmlDoc.SelectSingleNode(change.Key).InnerText)
            Next
        Next
        ' Close was cancelled, so the window is still shown.
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub ARecordJustSavedIsClosedWithNoQuestion()
        Dim f = UI.MainWindow()
        OpenFile(f, "data/sample.xml")
        ' Focus sits in the abstract, so leaving it after the save runs the write on Leave.
        Assert.True(frmMain.f11.txtAbstract.Focus())
        SaveAs(f, "saved.xml")
        ' Tabs only visited, by leaf and by tab header, are written as they were.
        UI.ShowTab(f, "frmTabKeywords")
        ' Index 0 selects a tab through its header rather than through the tree.
        f.form_TabControl.SelectedIndex = 0
        UI.ShowTab(f, "frmTabDistributors")
        ' Only visiting tabs does not mark the saved record changed, so New asks nothing.
        Assert.Empty(UI.Answering(Sub() f.tool_New.PerformClick()))
    End Sub

    <Fact>
    Public Sub OpenOfAFileThatIsNotXmlKeepsTheRecord()
        Dim f = UI.MainWindow()
        OpenFile(f, "data/sample.xml")
        Dim shown = OpenFile(f, "data/notxml.xml")
        ' A failed load shows an "Error loading XML" message and keeps the earlier file name and
        ' field values.
        Assert.Contains("Error loading XML", Assert.Single(shown))
        Assert.Equal(Path.GetFullPath("open-sample.xml"), frmMain.strFileToSave)
        Assert.Equal("All soundings lie inside the lake.", frmMain.f22.txtLogic.Text)
    End Sub

    <Fact>
    Public Sub ExportHtmlWritesTheRecordThroughTheStylesheet()
        Dim f = UI.MainWindow()
        OpenFile(f, "data/sample.xml")
        UI.Answering(Sub() f.ExportHTMLToolStripMenuItem.PerformClick(), DialogResult.OK,
                     Function(w) UI.ChooseFile(w, Path.GetFullPath("sample.html")))
        Dim sHtml = File.ReadAllText("sample.html")
        ' The exported page carries a heading per section and the record's text.
        Assert.Contains("<h2>dataqual</h2>", sHtml)
        Assert.Contains("All soundings lie inside the lake.", sHtml)
    End Sub

    <Fact>
    Public Sub TimeFormatItemsSetTheTimeStyle()
        Dim f = UI.MainWindow()
        f.UniversalToolStripMenuItem1.PerformClick()
        ' Universal sets style 3, Local Different 2 and Local 1. Checking one item clears the
        ' others.
        Assert.Equal(3, f.getTimeStyle())
        Assert.False(f.LocalToolStripMenuItem.Checked)
        f.LocalDifferentToolStripMenuItem.PerformClick()
        Assert.Equal(2, f.getTimeStyle())
        Assert.False(f.UniversalToolStripMenuItem1.Checked)
        f.LocalToolStripMenuItem.PerformClick()
        Assert.Equal(1, f.getTimeStyle())
        Assert.True(f.LocalToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub VerifyNamesTheEmptyElements()
        Dim f = UI.MainWindow()
        UI.Answering(Sub() f.tool_New.PerformClick(), DialogResult.No)
        ' Verify shows one message listing the paths of empty elements.
        Dim shown = UI.Answering(Sub() f.tool_verify.PerformClick())
        Assert.Contains("/metadata/idinfo/descript/abstract", Assert.Single(shown))
        ' The trailing line break keeps longer names that begin with metd from matching, so only
        ' metd itself must be absent.
        Assert.DoesNotContain("/metadata/metainfo/metd" & vbCrLf, shown(0))
    End Sub

    <Fact>
    Public Sub StylesheetChoiceAndSaveSettingReachTheSavedFile()
        Dim f = UI.MainWindow()
        UI.Answering(Sub() f.tool_New.PerformClick(), DialogResult.No)
        UI.Answering(Sub() f.XMLStylesheetToolStripMenuItem.PerformClick(), DialogResult.OK,
                     Function(w)
                         Dim d = CType(w, frmXMLchangeStyle)
                         ' Choosing to change the stylesheet and typing an href gives the
                         ' processing instruction written at document level.
                         d.rdoChange.Checked = True
                         d.txtNewStyle.Text = "http://example.org/lakes.xsl"
                         d.btnOK.PerformClick()
                         Return True
                     End Function)
        Dim xSheet = SaveAs(f, "styled.xml").SelectSingleNode("/processing-instruction('xml-stylesheet')")
        Assert.Contains("href='http://example.org/lakes.xsl'", xSheet.Value)
        ' Answering No leaves the stylesheet out of the next save. The Yes at the end gives the
        ' opposite answer.
        UI.Answering(Sub() f.SettingsToolStripMenuItem.PerformClick(), DialogResult.No)
        Assert.Null(SaveAs(f, "plain.xml").SelectSingleNode("/processing-instruction('xml-stylesheet')"))
        UI.Answering(Sub() f.SettingsToolStripMenuItem.PerformClick(), DialogResult.Yes)
    End Sub

End Class
