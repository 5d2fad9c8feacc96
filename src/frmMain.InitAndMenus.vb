Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private tip_showhidemenu As System.Windows.Forms.ToolTip


#Region "TAB CONTENT CLEARING SUBROUTINES"
    ''' <summary>
    ''' Empties every tab and the data the tabs write, so New and Open start from an empty record.
    ''' </summary>
    Private Sub InitialDOM()
        clrIDinfo()
        initDQ()
        initSPDO()
        initSpRef()
        initEA()
        initDI()
        initMR()
    End Sub

    ''' <summary>
    ''' Relies on every shared tab form f11 to f17 having been assigned. A field that is still
    ''' Nothing causes a NullReferenceException partway through, leaving the earlier tabs cleared.
    ''' </summary>
    Private Sub clrIDinfo()
        frmTabBasicInfo.objCitation = New CiteInfo
        frmTabBasicInfo.objCitationLWork = New CiteInfo
        frmTabBasicInfo.bCitationLWork = False
        frmTabBasicInfo.IDtimeper = New Collection
        frmTabSpatialDomain.sDataSetGPoly = New Specialized.StringCollection
        frmTabSpatialDomain.sCountGPoly = New Specialized.StringCollection
        frmTabKeywords.sKeyTheme = New Specialized.StringCollection
        frmTabKeywords.sKeyPlace = New Specialized.StringCollection
        frmTabKeywords.sKeyStratum = New Specialized.StringCollection
        frmTabKeywords.sKeyTemporal = New Specialized.StringCollection
        frmTabTaxonomy.sTaxKeywords = New Specialized.StringCollection
        frmTabTaxonomy.citeTaxSys = New Collection
        frmTabTaxonomy.boolTaxSys = New Collection
        frmTabTaxonomy.citeTaxSysLWC = New Collection
        frmTabTaxonomy.sTaxSysMods = New Specialized.StringCollection
        frmTabTaxonomy.citeTaxIDRef = New Collection
        frmTabTaxonomy.boolTaxIDRef = New Collection
        frmTabTaxonomy.citeTaxIDRefLWC = New Collection
        frmTabTaxonomy.cntTaxID = New Collection
        frmTabTaxonomy.sVSpecimen = New Specialized.StringCollection
        frmTabTaxonomy.cntVouchers = New Collection
        frmTabTaxonomy.TaxaClasses = New Collection
        frmTabTaxonomy.xmlTaxonClass = New XmlDocument
        frmTabAccess.objDataContact = New ContactInfo
        frmTabAnalyticalTools.idTools = New Collection
        frmTabMiscellaneous.sBrowseGraphics = New Specialized.StringCollection
        frmTabMiscellaneous.XRefBase = New Collection
        frmTabMiscellaneous.bXRefLWC = New Collection
        frmTabMiscellaneous.XRefLarge = New Collection

        f11.txtIDCiteAuth.Clear()
        f11.txtIDCiteDate.Clear()
        f11.txtIDCiteTitle.Clear()
        f11.txtAbstract.Clear()
        f11.txtPurpose.Clear()
        f11.txtSupplInfo.Clear()
        f11.rdoTUnknown.Checked = True
        f11.rdoTLocal.Checked = True
        f11.lboxTime.Items.Clear()
        f11.cboxCurRef.Text = ""
        f11.cboxCurRef.SelectedIndex = -1
        f11.lboxProg.SelectedIndex = -1
        f11.cboxUpdate.Text = ""
        f11.cboxUpdate.SelectedIndex = -1

        f12.txtGeoExt.Text = ""
        ' Assigning Value throws if 0 is outside the control's Minimum to Maximum range.
        f12.numWestBC.Value = 0
        f12.numEastBC.Value = 0
        f12.numNorthBC.Value = 0
        f12.numSouthBC.Value = 0
        f12.numAltMin.Value = 0
        f12.numAltMax.Value = 0
        f12.cboxIDaltDistU.Text = ""
        f12.cboxIDaltDistU.SelectedIndex = -1
        f12.lboxGPoly.Items.Clear()

        f13.lboxKTheme.Items.Clear()
        f13.lboxKPlace.Items.Clear()
        f13.lboxKStratum.Items.Clear()
        f13.lboxKTemporal.Items.Clear()

        f14.txtTaxCover.Text = ""
        f14.txtTaxProc.Text = ""
        f14.txtTaxComplete.Text = ""
        f14.lboxTaxKey.Items.Clear()
        f14.lboxTaxSys.Items.Clear()
        f14.lboxTaxIDRef.Items.Clear()
        f14.lboxTaxID.Items.Clear()
        f14.lboxVouchers.Items.Clear()
        f14.lboxLinneaus.Items.Clear()

        f15.txtIDaccess.Text = ""
        f15.txtIDuse.Text = ""
        f15.txtDataContact.Text = ""
        f15.txtDataSecSys.Text = ""
        f15.cboxDataSecClass.Text = ""
        f15.cboxDataSecClass.SelectedIndex = -1
        f15.txtDataSecDesc.Text = ""

        f16.lboxTool.Items.Clear()

        f17.txtDScredit.Text = ""
        f17.txtDSenviron.Text = ""
        f17.lboxBrGraphic.Items.Clear()
        f17.lboxXRef.Items.Clear()


    End Sub

#End Region


#Region "TAB DATA QUALITY INFORMATION CLEARING SUBROUTINES"
    Private Sub initDQ()
        ' The shared collections are replaced with new instances, not cleared. Any code still
        ' holding the old reference keeps seeing the old contents.
        frmTabAttributeAccuracy.sAttribAcc = New Specialized.StringCollection

        f21.txtAttribAcc.Text = ""
        f21.lboxAttribAcc.Items.Clear()
        f22.txtLogic.Text = ""
        f22.txtComplete.Text = ""
        f23.txtHorAccRpt.Text = ""
        f23.lboxHPosAcc.Items.Clear()
        f23.txtVertAccRpt.Text = ""
        frmTabPositionalAccuracy.sVPosAcc = New Specialized.StringCollection
        frmTabPositionalAccuracy.sHPosAcc = New Specialized.StringCollection
        f23.lboxVPosAcc.Items.Clear()

        frmTabLineage.cMethods = New Collection
        frmTabLineage.cSources = New Collection
        frmTabLineage.cProcess = New Collection
        f24.lboxMeth.Items.Clear()
        f24.lboxLinSource.Items.Clear()
        f24.lboxProcess.Items.Clear()


        ' The cloud value panel is hidden and zeroed together with the no-cloud choice, so a
        ' hidden value never carries over.
        f25.rdoNoCloud.Checked = True
        f25.pnlCloud.Visible = False
        f25.numCloud.Value = 0
    End Sub
#End Region

#Region "SPATIAL DATA ORGANIZATION CLEARING SUBROUTINES"
    Private Sub initSPDO()
        frmTabVectorInformation.sSDTS = New Specialized.StringCollection
        f31.txtIndirect.Text = ""
        f31.cboxDirect.SelectedIndex = -1
        f32.lblVector.Visible = True
        f32.Panel12.Visible = False
        f32.rdoNoDesc.Checked = True
        f32.lboxTerms.Items.Clear()
        f32.cboxVPF.SelectedIndex = -1
        f33.lblRaster.Visible = True
        f33.Panel10.Visible = False
        f33.cboxRasType.SelectedIndex = -1
        f33.numRasRow.Value = 0
        f33.numRasCol.Value = 0
        f33.numRasVert.Value = 0
    End Sub
#End Region

#Region "SPATIAL REFERENCE INFORMATION CLEARING SUBROUTINE"
    Private Sub initSpRef()
        ' With no coordinate system chosen, all three option panels are disabled, matching the
        ' rdoNone selection.
        f41.rdoNone.Checked = True
        f41.pnlGeographic.Enabled = False
        f41.numLatRes.Value = 0
        f41.numLongRes.Value = 0
        f41.cboxGeoCoorUnits.SelectedIndex = -1
        f41.pnlPlanar.Enabled = False
        f41.lboxPlanar.Items.Clear()
        frmTabHorizontalCoordinate.cPlanar = New Collection
        f41.pnlLocal.Enabled = False
        f41.txtLocalDesc.Text = ""
        f41.txtLocalGeoInfo.Text = ""
        f41.cboxHorizName.Text = ""
        f41.cboxHorizName.SelectedIndex = -1
        f41.cboxEllipsoid.Text = ""
        f41.cboxEllipsoid.SelectedIndex = -1
        ' These two fields reset to fixed non-zero defaults rather than 0, and both values must
        ' lie within each control's Minimum and Maximum.
        f41.numSemiMajor.Value = 6378137
        f41.numFlatten.Value = 298.25722210088D
        f42.cboxAltDatum.Text = ""
        f42.cboxAltDatum.SelectedIndex = -1
        f42.numAltRes.Value = 0
        f42.txtAltRes.Text = ""
        f42.cboxAltUnits.Text = ""
        f42.cboxAltUnits.SelectedIndex = -1
        f42.cboxAltEncode.SelectedIndex = -1
        f42.cboxDepthDatum.Text = ""
        f42.cboxDepthDatum.SelectedIndex = -1
        f42.numDepthRes.Value = 0
        f42.txtDepthRes.Text = ""
        f42.cboxDepthUnits.Text = ""
        f42.cboxDepthUnits.SelectedIndex = -1
        f42.cboxDepthEncode.SelectedIndex = -1
    End Sub
#End Region

#Region "ENTITY AND ATTRIBUTE CLEARING SUBROUTINES"
    Private Sub initEA()
        frmTabDetailedDescription.cEAentities = New Collection
        frmTabDetailedDescription.cEAttribs = New Collection
        frmTabDetailedDescription.cEAdomains = New Collection
        frmTabDetailedDescription.cEAdomtypes = New Collection
        ' Walks the children of the first root node backwards so that each removal leaves the
        ' remaining lower indices valid. The root node itself stays. Throws if the tree has no
        ' root node.
        For i As Integer = f51.treeview_elements.Nodes.Item(0).Nodes.Count - 1 To 0 Step -1
            f51.treeview_elements.Nodes.Item(0).Nodes.RemoveAt(i)
        Next

        frmTabOverviewDescription.cEAttrOver = New Collection
        f52.lboxOverView.Items.Clear()
    End Sub
#End Region

#Region "DISTRIBUTION INFORMATION CLEARING SUBROUTINES"
    Private Sub initDI()
        frmTabDistributors.cDistrib = New Collection
        frmTabDistributors.cStdOrderProc = New Collection
        frmTabDistributors.cDigitalForm = New Collection
        frmTabDistributors.cDTransOpt = New Collection
        ' Unselecting first shows no distributor's fields, as Items.Clear need not.
        f61.lboxDistrib.SelectedIndex = -1
        f61.lboxDistrib.Items.Clear()
    End Sub
#End Region

#Region "METADATA REFERENCE INFORMATION CLEARING SUBROUTINES"
    Private Sub initMR()
        frmTabMetadataInformation.objMRcontact = New ContactInfo
        ' Unlike the other lists, these reset to the first entry rather than to no selection, so
        ' both lists must hold at least one item or this throws. Unselecting first puts the
        ' entry's text back over a typed one.
        f71.cboxStdName.SelectedIndex = -1
        f71.cboxStdName.SelectedIndex = 0
        f71.cboxStdVer.SelectedIndex = -1
        f71.cboxStdVer.SelectedIndex = 0
        f71.txtMRcontact.Text = ""
        f71.chkRevDate.Checked = False
        f71.chkFRevDate.Checked = False
        ' Today carries a midnight time, so all three pickers reset to the current date only.
        f71.dtPick1.Value = Today
        f71.dtPick2.Value = Today
        f71.dtPick3.Value = Today
        f73.txtMRaccess.Text = ""
        f73.txtMRuse.Text = ""
        f73.txtMRClassSys.Text = ""
        f73.txtMRSecDesc.Text = ""
        f73.cboxMRClass.SelectedIndex = -1
        f73.cboxMRClass.Text = ""
    End Sub
#End Region


#Region "Menu and Tool Bar"

    Private Sub tool_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_New.Click
        runFileNew()
    End Sub

    Private Sub Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, tool_Open.Click
        runFileOpen()
    End Sub

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, tool_Save.Click
        runSave()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        runSaveAs()
    End Sub

    Private Sub XMLStylesheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XMLStylesheetToolStripMenuItem.Click
        runXMLstyle()
    End Sub

    Private Sub ExportHTMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportHTMLToolStripMenuItem.Click
        runExportHTML()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' However the window is closed, a changed record asks to be saved first; Cancel keeps the
    ''' window open.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If runFileClose() = 0 Then e.Cancel = True
    End Sub

    Private Sub LocalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalToolStripMenuItem.Click
        localTime()
    End Sub

    Private Sub LocalDifferentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalDifferentToolStripMenuItem.Click
        differTime()
    End Sub

    Private Sub UniversalToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UniversalToolStripMenuItem1.Click
        univTime()
    End Sub

    Private Sub Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetavistHelpToolStripMenuItem.Click, tool_Help.Click
        Dim FileHelp As New dialog_help("Main")
        FileHelp.ShowDialog()
    End Sub

    Private Sub ITISImportHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITISImportHelpToolStripMenuItem.Click
        Dim FileHelp As New dialog_help("ITISImport")
        FileHelp.ShowDialog()
    End Sub

    Private Sub About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click, tool_About.Click
        MessageBox.Show(My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString, _
            "About " & My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Writes every tab into the record, then lists by path the elements that hold no value.
    ''' </summary>
    Private Sub Verify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerifyToolStripMenuItem.Click, tool_verify.Click
        Dim sEmpty As String = ""
        runEditXMLFiles()
        For Each xNode As XmlNode In xmlDoc.SelectNodes("//*[not(*) and normalize-space(.) = '']")
            Dim sPath As String = ""
            Dim xPart As XmlNode = xNode
            Do While xPart IsNot Nothing AndAlso xPart.NodeType = XmlNodeType.Element
                sPath = "/" & xPart.Name & sPath
                xPart = xPart.ParentNode
            Loop
            sEmpty &= sPath & vbCrLf
        Next
        If sEmpty = "" Then
            MessageBox.Show("No element of the record is empty.", "Verify", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("These elements are still empty:" & vbCrLf & sEmpty, "Verify", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Sets iSaveType: 1 saves files that refer to the XML stylesheet, 2 saves plain XML.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Select Case MessageBox.Show("Save files with a reference to the XML stylesheet?" & vbCrLf & _
                "No saves plain XML, with no stylesheet.", "Settings", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes
                iSaveType = 1
            Case DialogResult.No
                iSaveType = 2
        End Select
    End Sub

    ''' <summary>
    ''' Reads the newest version number from the address set as "updateurl" in App.config (an
    ''' XML document with a version element) and compares it with this program's version.
    ''' </summary>
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        Dim xmlVersion As New XmlDocument
        Dim vNewest As Version
        Dim vThis As Version = My.Application.Info.Version
        Try
            xmlVersion.Load(configAddress("updateurl"))
            vNewest = New Version(xmlVersion.SelectSingleNode("//version").InnerText.Trim)
        Catch ex As Exception
            MessageBox.Show("The newest version number could not be read." & vbCrLf & ex.Message, "Check for Updates", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        If vNewest > vThis Then
            MessageBox.Show("A newer version, " & vNewest.ToString & ", is available. This is version " & vThis.ToString & ".", "Check for Updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("This version, " & vThis.ToString & ", is the newest.", "Check for Updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Opens the survey page set as "surveyurl" in App.config with the system's browser.
    ''' </summary>
    Private Sub UsabilitySurveyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsabilitySurveyToolStripMenuItem.Click
        Try
            Process.Start(configAddress("surveyurl"))
        Catch ex As Exception
            MessageBox.Show("The survey page could not be opened." & vbCrLf & ex.Message, "Usability Survey", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' An address from App.config; a relative one is taken from the program's folder.
    ''' </summary>
    Private Function configAddress(ByVal sKey As String) As String
        Dim sAddress As String = System.Configuration.ConfigurationManager.AppSettings(sKey)
        Return New Uri(New Uri(Application.StartupPath & "/"), sAddress).AbsoluteUri
    End Function
    'toolbar
    Private Sub form_buttonShowHideMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles form_buttonShowHideMenu.Click
        ' The button's own text holds the toggle state, so the Show and Hide handlers must keep
        ' writing "<<<" and ">>>" for this check to keep working.
        If form_buttonShowHideMenu.Text.Contains("<") Then
            'hide the menu
            HideToolStripMenuItem_Click(sender, e)
        Else
            'show the menu
            ShowToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub ShowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        form_buttonShowHideMenu.Text = "<<<"
        tip_showhidemenu.SetToolTip(form_buttonShowHideMenu, "Hide the Menu")
        ' The tree is hidden by shrinking its width to 0, not by setting Visible. Showing it
        ' restores a fixed width of 266 rather than whatever width it had before.
        form_Treeview.Width = 266
        ' Only the opposite action stays enabled, so the menu always offers the one action that
        ' changes the state.
        ShowToolStripMenuItem.Enabled = False
        HideToolStripMenuItem.Enabled = True
    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        form_buttonShowHideMenu.Text = ">>>"
        tip_showhidemenu.SetToolTip(form_buttonShowHideMenu, "Show the Menu")
        form_Treeview.Width = 0
        ShowToolStripMenuItem.Enabled = True
        HideToolStripMenuItem.Enabled = False
    End Sub

    'menubar
    Private Sub ExpandAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandAllToolStripMenuItem.Click
        form_Treeview.ExpandAll()

    End Sub

    Private Sub CollapseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseAllToolStripMenuItem.Click
        form_Treeview.CollapseAll()

    End Sub
#End Region


End Class
