' Builds the main window of a metadata editor, which hosts one shared tab form per section of the
' record inside docked panels, keeps the record's time convention and draws its section tree from
' an XML file named in the application settings. On load, the tab forms are made into docked child
' controls, the tree is filled, and the file state is then set up. Under Mono, focus events for
' the hosted forms are raised by hand through reflection. The shared isFileModified flag is kept
' as it was whenever those events leave the record's XML text unchanged.
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets this partial class bind event handlers to these controls through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportHTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocalDifferentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UniversalToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XMLStylesheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MetavistHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITISImportHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents form_ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents tool_New As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool_Open As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents form_Treeview As System.Windows.Forms.TreeView
    Friend WithEvents tool_About As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool_Help As System.Windows.Forms.ToolStripButton
    Friend WithEvents form_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveHTMLDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveTaxonDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenTaxonFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tool_verify As System.Windows.Forms.ToolStripButton
    Friend WithEvents VerifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents field_imagelist As System.Windows.Forms.ImageList
    Friend WithEvents form_buttonShowHideMenu As System.Windows.Forms.Button
    Friend WithEvents form_RightClickMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExpandAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollapseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsabilitySurveyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' One instance per form type, created when the class is first initialized and shared by all
    ''' code, so every path to a section edits the same form and its fields.
    ''' </summary>
    Public Shared f11 As New frmTabBasicInfo
    Public Shared f12 As New frmTabSpatialDomain
    Public Shared f13 As New frmTabKeywords
    Public Shared f14 As New frmTabTaxonomy
    Public Shared f15 As New frmTabAccess
    Public Shared f16 As New frmTabAnalyticalTools
    Public Shared f17 As New frmTabMiscellaneous
    Public Shared f21 As New frmTabAttributeAccuracy
    Public Shared f22 As New frmTabConsistencyCompleteness
    Public Shared f23 As New frmTabPositionalAccuracy
    Public Shared f24 As New frmTabLineage
    Public Shared f25 As New frmTabCloudCover
    Public Shared f31 As New frmTabReferenceMethod
    Public Shared f32 As New frmTabVectorInformation
    Public Shared f33 As New frmTabRasterInformation
    Public Shared f41 As New frmTabHorizontalCoordinate
    Public Shared f42 As New frmTabVerticalCoordinate
    Public Shared f51 As New frmTabDetailedDescription
    Public Shared f52 As New frmTabOverviewDescription
    Public Shared f61 As New frmTabDistributors
    Public Shared f71 As New frmTabMetadataInformation
    Public Shared f72 As New frmTabExtensions
    Public Shared f73 As New frmTabConstraintsSecurity

    Public Shared iSaveType As Integer = 1 'Whether files should be saved as all-xml or xslt-referencing style

    ''' <summary>
    ''' The href value goes between these two strings to form an xml-stylesheet processing
    ''' instruction.
    ''' </summary>
    Public Shared strStylesheet1 As String = "<?xml-stylesheet href="
    Public Shared strStylesheet2 As String = " type='text/xsl'?>"
    Public Shared strParaMarker As String = "mvcrlf*"
    Public Shared strParaHTML As String = "<br/>"

    Public Shared sPdelim As String = "£"       'An attempt at preserving line breaks in output text
    ''' <summary>
    ''' Carriage return plus line feed.
    ''' </summary>
    Public Shared sKdelim As String = Chr(13) + Chr(10)

    Shared xmlInputDOM As XmlDocument = New XmlDocument()

    Public Shared isFileModified As Boolean = False ' Is the current document  in need of saving?
    Public Shared isFileNamed As Boolean = False ' Is the current document associated with a default filename?

    ''' <summary>
    ''' The time convention of the record: 1 local time, 2 local time with time differential
    ''' factor, 3 universal time. Citation dialogs ask for publication times in this form.
    ''' </summary>
    Public Shared intTimeStyle As Integer = 1

    ''' <summary>
    ''' Reads the shared value, so any frmMain instance returns the same style.
    ''' </summary>
    Public Function getTimeStyle() As Integer
        Return intTimeStyle
    End Function

    ''' <summary>
    ''' Each of these three pairs a style number with the menu item that shows it.
    ''' </summary>
    Private Sub localTime()
        setTimeStyle(1, LocalToolStripMenuItem)
    End Sub

    Private Sub differTime()
        setTimeStyle(2, LocalDifferentToolStripMenuItem)
    End Sub

    Private Sub univTime()
        setTimeStyle(3, UniversalToolStripMenuItem1)
    End Sub

    ''' <summary>
    ''' Sets the time convention and checks its menu item only.
    ''' </summary>
    Private Sub setTimeStyle(ByVal iStyle As Integer, ByVal oItem As ToolStripMenuItem)
        ' All three items are cleared before oItem is checked. For example, (2,
        ' LocalDifferentToolStripMenuItem) leaves only the middle item checked, even if another
        ' was checked before.
        intTimeStyle = iStyle
        LocalToolStripMenuItem.Checked = False
        LocalDifferentToolStripMenuItem.Checked = False
        UniversalToolStripMenuItem1.Checked = False
        oItem.Checked = True
    End Sub

#Region "Load"
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The tab forms must stop being top-level before anything places them in a panel, because
        ' WinForms refuses to add a top-level form to a Controls collection.
        setFormAttr()

        TreeViewMenu()

        tip_showhidemenu.SetToolTip(form_buttonShowHideMenu, "Hide the Menu")

        ' Runs last, after the tab forms and the tree already exist.
        Call runFileInitialize(False)

    End Sub


    Private Sub setFormAttr()
        ' A Form can only be hosted inside another control once TopLevel is False.
        f11.TopLevel = False
        f12.TopLevel = False
        f13.TopLevel = False
        f14.TopLevel = False
        f15.TopLevel = False
        f16.TopLevel = False
        f17.TopLevel = False
        f21.TopLevel = False
        f22.TopLevel = False
        f23.TopLevel = False
        f24.TopLevel = False
        f25.TopLevel = False
        f31.TopLevel = False
        f32.TopLevel = False
        f33.TopLevel = False
        f41.TopLevel = False
        f42.TopLevel = False
        f51.TopLevel = False
        f52.TopLevel = False
        f61.TopLevel = False
        f71.TopLevel = False
        f72.TopLevel = False
        f73.TopLevel = False

        ' Fill makes each form track the size of its panel, and each panel tracks the size of its
        ' parent in turn.
        f11.Dock = DockStyle.Fill
        f12.Dock = DockStyle.Fill
        f13.Dock = DockStyle.Fill
        f14.Dock = DockStyle.Fill
        f15.Dock = DockStyle.Fill
        f16.Dock = DockStyle.Fill
        f17.Dock = DockStyle.Fill
        f21.Dock = DockStyle.Fill
        f22.Dock = DockStyle.Fill
        f23.Dock = DockStyle.Fill
        f24.Dock = DockStyle.Fill
        f25.Dock = DockStyle.Fill
        f31.Dock = DockStyle.Fill
        f32.Dock = DockStyle.Fill
        f33.Dock = DockStyle.Fill
        f41.Dock = DockStyle.Fill
        f42.Dock = DockStyle.Fill
        f51.Dock = DockStyle.Fill
        f52.Dock = DockStyle.Fill
        f61.Dock = DockStyle.Fill
        f71.Dock = DockStyle.Fill
        f72.Dock = DockStyle.Fill
        f73.Dock = DockStyle.Fill



        panel11.Dock = DockStyle.Fill
        panel12.Dock = DockStyle.Fill
        panel13.Dock = DockStyle.Fill
        panel14.Dock = DockStyle.Fill
        panel15.Dock = DockStyle.Fill
        panel16.Dock = DockStyle.Fill
        panel17.Dock = DockStyle.Fill
        panel21.Dock = DockStyle.Fill
        panel22.Dock = DockStyle.Fill
        panel23.Dock = DockStyle.Fill
        panel24.Dock = DockStyle.Fill
        panel25.Dock = DockStyle.Fill
        panel31.Dock = DockStyle.Fill
        panel32.Dock = DockStyle.Fill
        panel33.Dock = DockStyle.Fill
        panel41.Dock = DockStyle.Fill
        panel42.Dock = DockStyle.Fill
        panel51.Dock = DockStyle.Fill
        panel52.Dock = DockStyle.Fill
        panel61.Dock = DockStyle.Fill
        panel71.Dock = DockStyle.Fill
        panel72.Dock = DockStyle.Fill
        panel73.Dock = DockStyle.Fill

        ' Mono raises no Leave on a form hosted in a panel; each panel's Leave raises its form's.
        For Each p As Panel In New Panel() {panel11, panel12, panel13, panel14, panel15, panel16, panel17, panel21, panel22, panel23, panel24, panel25, panel31, panel32, panel33, panel41, panel42, panel51, panel52, panel61, panel71, panel72, panel73}
            ' A handler is added on each call, so running setFormAttr twice would raise each leave
            ' twice.
            AddHandler p.Leave, AddressOf tabPanel_Leave
        Next
    End Sub

    Private Sub tabPanel_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Every control the panel holds is treated as a tab form and receives OnLeave, whether or
        ' not it is visible. raiseTabFocus skips the hidden ones.
        For Each f As Control In CType(sender, Panel).Controls
            raiseFormEvent(f, "OnLeave")
        Next
    End Sub

    ''' <summary>
    ''' Raises sEvent ("OnEnter" or "OnLeave") on the tab form shown on page. Under Mono a shown tab
    ''' form's field takes the focus with no Enter, and the panel then raises no Leave, so frmMain
    ''' raises them as it shows a tab and leaves it.
    ''' </summary>
    Private Sub raiseTabFocus(ByVal page As TabPage, ByVal sEvent As String)
        If page Is Nothing Then Exit Sub
        ' Goes two levels down, from the page to its panels and then from each panel to the forms
        ' it hosts.
        For Each p As Control In page.Controls
            For Each f As Control In p.Controls
                If f.Visible Then raiseFormEvent(f, sEvent)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Calls f's protected Control method sEvent ("OnEnter" or "OnLeave"). A leave first leaves
    ''' the field that holds the focus in f, as that field's own Leave writes it. A record written
    ''' as it was stays as changed or unchanged as it was.
    ''' </summary>
    Private Sub raiseFormEvent(ByVal f As Control, ByVal sEvent As String)
        ' Snapshot of the record's text and the dirty flag, taken so they can be compared after
        ' the events run.
        Dim sBefore As String = xmlDoc.OuterXml
        Dim isModified As Boolean = isFileModified
        ' OnEnter and OnLeave are protected, so reflection is the only way to reach them from
        ' outside the form. Invoking the Control MethodInfo still runs any override. Any other
        ' name makes GetMethod return Nothing, and the Invoke calls would then fail.
        Dim mEvent As Reflection.MethodInfo = GetType(Control).GetMethod(sEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' The focused field leaves first, so its own handler writes the field into the record
        ' before the form's leave logic runs.
        If sEvent = "OnLeave" AndAlso TypeOf f Is ContainerControl AndAlso CType(f, ContainerControl).ActiveControl IsNot Nothing Then mEvent.Invoke(CType(f, ContainerControl).ActiveControl, New Object() {EventArgs.Empty})
        mEvent.Invoke(f, New Object() {EventArgs.Empty})
        ' Only an unchanged text restores the flag. For example, when a clean record has a field
        ' rewrite its same value and set isFileModified to True, the text still matches and the
        ' flag returns to False. Any real change keeps whatever the handlers set.
        If xmlDoc.OuterXml = sBefore Then isFileModified = isModified
    End Sub

    Private Sub TreeViewMenu()

        Dim reader As System.Collections.Specialized.NameValueCollection = System.Configuration.ConfigurationManager.AppSettings

        ' A missing key gives Nothing as the path.
        Dim mainxml As String = reader("mainxml")
        Dim mainDom As New XmlDocument()

        mainDom.Load(mainxml)

        ' Clearing first keeps a repeated call from stacking a second copy of the tree.
        form_Treeview.Nodes.Clear()

        ' The whole document element is handed to the helper, which fills the tree's top-level
        ' collection from it.
        AddTreeViewChildNodes(form_Treeview.Nodes, mainDom.DocumentElement)

    End Sub


#End Region

End Class
