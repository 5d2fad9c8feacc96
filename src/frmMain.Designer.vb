<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Load is joined here: frmMain_Load (frmMain.vb) declares no Handles clause.
        AddHandler Me.Load, AddressOf frmMain_Load

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportHTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimeFormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LocalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LocalDifferentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UniversalToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.XMLStylesheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MetavistHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ITISImportHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UsabilitySurveyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExpandAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CollapseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.form_ToolStrip = New System.Windows.Forms.ToolStrip
        Me.tool_New = New System.Windows.Forms.ToolStripButton
        Me.tool_Open = New System.Windows.Forms.ToolStripButton
        Me.tool_Save = New System.Windows.Forms.ToolStripButton
        Me.tool_verify = New System.Windows.Forms.ToolStripButton
        Me.tool_Help = New System.Windows.Forms.ToolStripButton
        Me.tool_About = New System.Windows.Forms.ToolStripButton
        Me.form_Treeview = New System.Windows.Forms.TreeView
        Me.form_RightClickMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.field_imagelist = New System.Windows.Forms.ImageList(Me.components)
        Me.form_buttonShowHideMenu = New System.Windows.Forms.Button
        Me.form_TabControl = New System.Windows.Forms.TabControl
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveHTMLDialog = New System.Windows.Forms.SaveFileDialog
        Me.SaveTaxonDialog = New System.Windows.Forms.SaveFileDialog
        Me.OpenTaxonFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.tip_showhidemenu = New System.Windows.Forms.ToolTip(Me.components)
        Me.panel11 = New System.Windows.Forms.Panel
        Me.panel12 = New System.Windows.Forms.Panel
        Me.panel13 = New System.Windows.Forms.Panel
        Me.panel14 = New System.Windows.Forms.Panel
        Me.panel15 = New System.Windows.Forms.Panel
        Me.panel16 = New System.Windows.Forms.Panel
        Me.panel17 = New System.Windows.Forms.Panel
        Me.panel21 = New System.Windows.Forms.Panel
        Me.panel22 = New System.Windows.Forms.Panel
        Me.panel23 = New System.Windows.Forms.Panel
        Me.panel24 = New System.Windows.Forms.Panel
        Me.panel25 = New System.Windows.Forms.Panel
        Me.panel31 = New System.Windows.Forms.Panel
        Me.panel32 = New System.Windows.Forms.Panel
        Me.panel33 = New System.Windows.Forms.Panel
        Me.panel41 = New System.Windows.Forms.Panel
        Me.panel42 = New System.Windows.Forms.Panel
        Me.panel51 = New System.Windows.Forms.Panel
        Me.panel52 = New System.Windows.Forms.Panel
        Me.panel61 = New System.Windows.Forms.Panel
        Me.panel71 = New System.Windows.Forms.Panel
        Me.panel72 = New System.Windows.Forms.Panel
        Me.panel73 = New System.Windows.Forms.Panel
        Me.MenuStrip1.SuspendLayout()
        Me.form_ToolStrip.SuspendLayout()
        Me.form_RightClickMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1050, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ExportHTMLToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "&Open..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Text = "Save &As..."
        '
        'ExportHTMLToolStripMenuItem
        '
        Me.ExportHTMLToolStripMenuItem.Name = "ExportHTMLToolStripMenuItem"
        Me.ExportHTMLToolStripMenuItem.Text = "&Export HTML..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TimeFormatToolStripMenuItem, Me.XMLStylesheetToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.VerifyToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'TimeFormatToolStripMenuItem
        '
        Me.TimeFormatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LocalToolStripMenuItem, Me.LocalDifferentToolStripMenuItem, Me.UniversalToolStripMenuItem1})
        Me.TimeFormatToolStripMenuItem.Name = "TimeFormatToolStripMenuItem"
        Me.TimeFormatToolStripMenuItem.Text = "&Time Format"
        '
        'LocalToolStripMenuItem
        '
        Me.LocalToolStripMenuItem.Name = "LocalToolStripMenuItem"
        Me.LocalToolStripMenuItem.Text = "local time"
        Me.LocalToolStripMenuItem.Checked = True
        '
        'LocalDifferentToolStripMenuItem
        '
        Me.LocalDifferentToolStripMenuItem.Name = "LocalDifferentToolStripMenuItem"
        Me.LocalDifferentToolStripMenuItem.Text = "local time with time differential factor"
        '
        'UniversalToolStripMenuItem1
        '
        Me.UniversalToolStripMenuItem1.Name = "UniversalToolStripMenuItem1"
        Me.UniversalToolStripMenuItem1.Text = "universal time"
        '
        'XMLStylesheetToolStripMenuItem
        '
        Me.XMLStylesheetToolStripMenuItem.Name = "XMLStylesheetToolStripMenuItem"
        Me.XMLStylesheetToolStripMenuItem.Text = "XML &Stylesheet..."
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Text = "Se&ttings..."
        '
        'VerifyToolStripMenuItem
        '
        Me.VerifyToolStripMenuItem.Name = "VerifyToolStripMenuItem"
        Me.VerifyToolStripMenuItem.Text = "&Verify"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MetavistHelpToolStripMenuItem, Me.ITISImportHelpToolStripMenuItem, Me.UsabilitySurveyToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'MetavistHelpToolStripMenuItem
        '
        Me.MetavistHelpToolStripMenuItem.Name = "MetavistHelpToolStripMenuItem"
        Me.MetavistHelpToolStripMenuItem.Text = "MetaDoc &Help"
        '
        'ITISImportHelpToolStripMenuItem
        '
        Me.ITISImportHelpToolStripMenuItem.Name = "ITISImportHelpToolStripMenuItem"
        Me.ITISImportHelpToolStripMenuItem.Text = "&ITIS Import Help"
        '
        'UsabilitySurveyToolStripMenuItem
        '
        Me.UsabilitySurveyToolStripMenuItem.Name = "UsabilitySurveyToolStripMenuItem"
        Me.UsabilitySurveyToolStripMenuItem.Text = "&Usability Survey"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Text = "&Check for Updates"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'form_ToolStrip
        '
        Me.form_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tool_New, Me.tool_Open, Me.tool_Save, Me.tool_verify, Me.tool_Help, Me.tool_About})
        Me.form_ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.form_ToolStrip.Name = "form_ToolStrip"
        Me.form_ToolStrip.Size = New System.Drawing.Size(1050, 25)
        Me.form_ToolStrip.TabIndex = 1
        '
        'tool_New
        '
        Me.tool_New.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tool_New.Image = Global.MetaDoc.My.Resources.Resources.file_new_16x16
        Me.tool_New.Name = "tool_New"
        Me.tool_New.Text = "New"
        Me.tool_New.ToolTipText = "Start a new metadata record"
        '
        'tool_Open
        '
        Me.tool_Open.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tool_Open.Image = Global.MetaDoc.My.Resources.Resources.file_explore_16x16
        Me.tool_Open.Name = "tool_Open"
        Me.tool_Open.Text = "Open"
        Me.tool_Open.ToolTipText = "Open a metadata file"
        '
        'tool_Save
        '
        Me.tool_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tool_Save.Image = Global.MetaDoc.My.Resources.Resources.save_48x48
        Me.tool_Save.Name = "tool_Save"
        Me.tool_Save.Text = "Save"
        Me.tool_Save.ToolTipText = "Save the metadata file"
        '
        'tool_verify
        '
        Me.tool_verify.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tool_verify.Image = Global.MetaDoc.My.Resources.Resources.Ok_16x16
        Me.tool_verify.Name = "tool_verify"
        Me.tool_verify.Text = "Verify"
        Me.tool_verify.ToolTipText = "List the elements that are still empty"
        '
        'tool_Help
        '
        Me.tool_Help.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tool_Help.Image = Global.MetaDoc.My.Resources.Resources.app_help_48x48
        Me.tool_Help.Name = "tool_Help"
        Me.tool_Help.Text = "Help"
        Me.tool_Help.ToolTipText = "Help"
        '
        'tool_About
        '
        Me.tool_About.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tool_About.Image = Global.MetaDoc.My.Resources.Resources.app_help_48x48
        Me.tool_About.Name = "tool_About"
        Me.tool_About.Text = "About"
        Me.tool_About.ToolTipText = "About this program"
        '
        'form_Treeview
        '
        Me.form_Treeview.ContextMenuStrip = Me.form_RightClickMenu
        Me.form_Treeview.Dock = System.Windows.Forms.DockStyle.Left
        Me.form_Treeview.HideSelection = False
        Me.form_Treeview.ImageIndex = 0
        Me.form_Treeview.ImageList = Me.field_imagelist
        Me.form_Treeview.Location = New System.Drawing.Point(0, 49)
        Me.form_Treeview.Name = "form_Treeview"
        Me.form_Treeview.SelectedImageIndex = 0
        Me.form_Treeview.Size = New System.Drawing.Size(266, 671)
        Me.form_Treeview.TabIndex = 2
        '
        'form_RightClickMenu
        '
        Me.form_RightClickMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExpandAllToolStripMenuItem, Me.CollapseAllToolStripMenuItem, Me.ToolStripSeparator3, Me.ShowToolStripMenuItem, Me.HideToolStripMenuItem})
        Me.form_RightClickMenu.Name = "form_RightClickMenu"
        Me.form_RightClickMenu.Size = New System.Drawing.Size(137, 98)
        '
        'ExpandAllToolStripMenuItem
        '
        Me.ExpandAllToolStripMenuItem.Name = "ExpandAllToolStripMenuItem"
        Me.ExpandAllToolStripMenuItem.Text = "Expand All"
        '
        'CollapseAllToolStripMenuItem
        '
        Me.CollapseAllToolStripMenuItem.Name = "CollapseAllToolStripMenuItem"
        Me.CollapseAllToolStripMenuItem.Text = "Collapse All"
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Text = "Show"
        Me.ShowToolStripMenuItem.Enabled = False
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.Text = "Hide"
        '
        'field_imagelist
        '
        Me.field_imagelist.ImageStream = CType(resources.GetObject("field_imagelist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.field_imagelist.TransparentColor = System.Drawing.Color.Transparent
        Me.field_imagelist.Images.SetKeyName(0, "field_INF.png")
        Me.field_imagelist.Images.SetKeyName(1, "field_MAN.png")
        Me.field_imagelist.Images.SetKeyName(2, "field_MIA.png")
        Me.field_imagelist.Images.SetKeyName(3, "field_OPT.png")
        Me.field_imagelist.Images.SetKeyName(4, "field_CAT.png")
        Me.field_imagelist.Images.SetKeyName(5, "field_closed.png")
        '
        'form_buttonShowHideMenu
        '
        Me.form_buttonShowHideMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.form_buttonShowHideMenu.Location = New System.Drawing.Point(266, 49)
        Me.form_buttonShowHideMenu.Name = "form_buttonShowHideMenu"
        Me.form_buttonShowHideMenu.Size = New System.Drawing.Size(32, 671)
        Me.form_buttonShowHideMenu.TabIndex = 3
        Me.form_buttonShowHideMenu.Text = "<<<"
        Me.form_buttonShowHideMenu.UseVisualStyleBackColor = True
        '
        'form_TabControl
        '
        Me.form_TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.form_TabControl.ImageList = Me.field_imagelist
        Me.form_TabControl.Location = New System.Drawing.Point(298, 49)
        Me.form_TabControl.Name = "form_TabControl"
        Me.form_TabControl.SelectedIndex = 0
        Me.form_TabControl.Size = New System.Drawing.Size(752, 671)
        Me.form_TabControl.TabIndex = 4
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xml"
        Me.SaveFileDialog1.Filter = "Metadata files (*.xml)|*.xml|All files|*.*"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "xml"
        Me.OpenFileDialog1.Filter = "Metadata files (*.xml)|*.xml|All files|*.*"
        '
        'SaveHTMLDialog
        '
        Me.SaveHTMLDialog.DefaultExt = "html"
        Me.SaveHTMLDialog.Filter = "HTML files (*.html)|*.html|All files|*.*"
        '
        'SaveTaxonDialog
        '
        Me.SaveTaxonDialog.Filter = "XML files (*.xml)|*.xml"
        '
        'OpenTaxonFileDialog
        '
        Me.OpenTaxonFileDialog.Filter = "XML files (*.xml)|*.xml"
        '
        'panel11
        '
        Me.panel11.Name = "panel11"
        '
        'panel12
        '
        Me.panel12.Name = "panel12"
        '
        'panel13
        '
        Me.panel13.Name = "panel13"
        '
        'panel14
        '
        Me.panel14.Name = "panel14"
        '
        'panel15
        '
        Me.panel15.Name = "panel15"
        '
        'panel16
        '
        Me.panel16.Name = "panel16"
        '
        'panel17
        '
        Me.panel17.Name = "panel17"
        '
        'panel21
        '
        Me.panel21.Name = "panel21"
        '
        'panel22
        '
        Me.panel22.Name = "panel22"
        '
        'panel23
        '
        Me.panel23.Name = "panel23"
        '
        'panel24
        '
        Me.panel24.Name = "panel24"
        '
        'panel25
        '
        Me.panel25.Name = "panel25"
        '
        'panel31
        '
        Me.panel31.Name = "panel31"
        '
        'panel32
        '
        Me.panel32.Name = "panel32"
        '
        'panel33
        '
        Me.panel33.Name = "panel33"
        '
        'panel41
        '
        Me.panel41.Name = "panel41"
        '
        'panel42
        '
        Me.panel42.Name = "panel42"
        '
        'panel51
        '
        Me.panel51.Name = "panel51"
        '
        'panel52
        '
        Me.panel52.Name = "panel52"
        '
        'panel61
        '
        Me.panel61.Name = "panel61"
        '
        'panel71
        '
        Me.panel71.Name = "panel71"
        '
        'panel72
        '
        Me.panel72.Name = "panel72"
        '
        'panel73
        '
        Me.panel73.Name = "panel73"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1050, 720)
        Me.Controls.Add(Me.form_TabControl)
        Me.Controls.Add(Me.form_buttonShowHideMenu)
        Me.Controls.Add(Me.form_Treeview)
        Me.Controls.Add(Me.form_ToolStrip)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.form_ToolStrip.ResumeLayout(False)
        Me.form_ToolStrip.PerformLayout()
        Me.form_RightClickMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
