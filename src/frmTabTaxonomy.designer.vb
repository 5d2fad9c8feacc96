<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabTaxonomy
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabTaxonomy))
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnImpTaxa = New System.Windows.Forms.Button
        Me.lboxLinneaus = New System.Windows.Forms.ListBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.txtTaxCover = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lboxVouchers = New System.Windows.Forms.ListBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtTaxComplete = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtTaxProc = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.lboxTaxID = New System.Windows.Forms.ListBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.lboxTaxIDRef = New System.Windows.Forms.ListBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.lboxTaxSys = New System.Windows.Forms.ListBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.lboxTaxKey = New System.Windows.Forms.ListBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.OpenTaxonFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveTaxonDialog = New System.Windows.Forms.SaveFileDialog
        Me.button_example = New System.Windows.Forms.Button
        Me.btnExpTaxa = New System.Windows.Forms.Button
        Me.btnDelTaxRank = New System.Windows.Forms.Button
        Me.btnEditTaxRank = New System.Windows.Forms.Button
        Me.btnAddTaxRank = New System.Windows.Forms.Button
        Me.btnDelVoucher = New System.Windows.Forms.Button
        Me.btnEditVoucher = New System.Windows.Forms.Button
        Me.btnAddVoucher = New System.Windows.Forms.Button
        Me.btnDelTaxID = New System.Windows.Forms.Button
        Me.btnEditTaxID = New System.Windows.Forms.Button
        Me.btnAddTaxID = New System.Windows.Forms.Button
        Me.btnDelTaxIDRef = New System.Windows.Forms.Button
        Me.btnEditTaxIDRef = New System.Windows.Forms.Button
        Me.btnAddTaxIDRef = New System.Windows.Forms.Button
        Me.btnDelTaxSys = New System.Windows.Forms.Button
        Me.btnEditTaxSys = New System.Windows.Forms.Button
        Me.btnAddTaxSys = New System.Windows.Forms.Button
        Me.btnDelTaxKey = New System.Windows.Forms.Button
        Me.btnEditTaxKey = New System.Windows.Forms.Button
        Me.btnAddTaxKey = New System.Windows.Forms.Button
        Me.Panel8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.AutoScroll = True
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.btnExpTaxa)
        Me.Panel8.Controls.Add(Me.btnImpTaxa)
        Me.Panel8.Controls.Add(Me.btnDelTaxRank)
        Me.Panel8.Controls.Add(Me.btnEditTaxRank)
        Me.Panel8.Controls.Add(Me.btnAddTaxRank)
        Me.Panel8.Controls.Add(Me.lboxLinneaus)
        Me.Panel8.Controls.Add(Me.Label70)
        Me.Panel8.Controls.Add(Me.txtTaxCover)
        Me.Panel8.Controls.Add(Me.Label69)
        Me.Panel8.Location = New System.Drawing.Point(8, 130)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(291, 463)
        Me.Panel8.TabIndex = 6
        '
        'btnImpTaxa
        '
        Me.btnImpTaxa.Image = My.Resources.Resources.file_import_16x16
        Me.btnImpTaxa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImpTaxa.Location = New System.Drawing.Point(86, 249)
        Me.btnImpTaxa.Name = "btnImpTaxa"
        Me.btnImpTaxa.Size = New System.Drawing.Size(75, 23)
        Me.btnImpTaxa.TabIndex = 10
        Me.btnImpTaxa.Text = "Import"
        '
        'lboxLinneaus
        '
        Me.lboxLinneaus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxLinneaus.Location = New System.Drawing.Point(8, 21)
        Me.lboxLinneaus.Name = "lboxLinneaus"
        Me.lboxLinneaus.Size = New System.Drawing.Size(270, 195)
        Me.lboxLinneaus.TabIndex = 6
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(8, 5)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(212, 23)
        Me.Label70.TabIndex = 5
        Me.Label70.Text = "Taxonomic Classification"
        '
        'txtTaxCover
        '
        Me.txtTaxCover.AcceptsReturn = True
        Me.txtTaxCover.Location = New System.Drawing.Point(8, 311)
        Me.txtTaxCover.Multiline = True
        Me.txtTaxCover.Name = "txtTaxCover"
        Me.txtTaxCover.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTaxCover.Size = New System.Drawing.Size(270, 100)
        Me.txtTaxCover.TabIndex = 13
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(8, 289)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(224, 16)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "General Taxonomic Coverage (optional)"
        '
        'Panel6
        '
        Me.Panel6.AutoScroll = True
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.btnDelVoucher)
        Me.Panel6.Controls.Add(Me.btnEditVoucher)
        Me.Panel6.Controls.Add(Me.btnAddVoucher)
        Me.Panel6.Controls.Add(Me.lboxVouchers)
        Me.Panel6.Controls.Add(Me.Label68)
        Me.Panel6.Controls.Add(Me.txtTaxComplete)
        Me.Panel6.Controls.Add(Me.Label67)
        Me.Panel6.Controls.Add(Me.txtTaxProc)
        Me.Panel6.Controls.Add(Me.Label66)
        Me.Panel6.Controls.Add(Me.btnDelTaxID)
        Me.Panel6.Controls.Add(Me.btnEditTaxID)
        Me.Panel6.Controls.Add(Me.btnAddTaxID)
        Me.Panel6.Controls.Add(Me.lboxTaxID)
        Me.Panel6.Controls.Add(Me.Label65)
        Me.Panel6.Controls.Add(Me.btnDelTaxIDRef)
        Me.Panel6.Controls.Add(Me.btnEditTaxIDRef)
        Me.Panel6.Controls.Add(Me.btnAddTaxIDRef)
        Me.Panel6.Controls.Add(Me.lboxTaxIDRef)
        Me.Panel6.Controls.Add(Me.Label64)
        Me.Panel6.Controls.Add(Me.btnDelTaxSys)
        Me.Panel6.Controls.Add(Me.btnEditTaxSys)
        Me.Panel6.Controls.Add(Me.btnAddTaxSys)
        Me.Panel6.Controls.Add(Me.lboxTaxSys)
        Me.Panel6.Controls.Add(Me.Label63)
        Me.Panel6.Controls.Add(Me.Label62)
        Me.Panel6.Location = New System.Drawing.Point(305, 12)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(291, 581)
        Me.Panel6.TabIndex = 7
        '
        'lboxVouchers
        '
        Me.lboxVouchers.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxVouchers.Location = New System.Drawing.Point(8, 504)
        Me.lboxVouchers.Name = "lboxVouchers"
        Me.lboxVouchers.Size = New System.Drawing.Size(270, 39)
        Me.lboxVouchers.TabIndex = 22
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(8, 485)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(200, 16)
        Me.Label68.TabIndex = 21
        Me.Label68.Text = "Vouchers"
        '
        'txtTaxComplete
        '
        Me.txtTaxComplete.Location = New System.Drawing.Point(8, 407)
        Me.txtTaxComplete.Multiline = True
        Me.txtTaxComplete.Name = "txtTaxComplete"
        Me.txtTaxComplete.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTaxComplete.Size = New System.Drawing.Size(270, 75)
        Me.txtTaxComplete.TabIndex = 20
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(8, 393)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(152, 16)
        Me.Label67.TabIndex = 19
        Me.Label67.Text = "Taxonomic Completeness"
        '
        'txtTaxProc
        '
        Me.txtTaxProc.Location = New System.Drawing.Point(8, 315)
        Me.txtTaxProc.Multiline = True
        Me.txtTaxProc.Name = "txtTaxProc"
        Me.txtTaxProc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTaxProc.Size = New System.Drawing.Size(270, 75)
        Me.txtTaxProc.TabIndex = 17
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(8, 296)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(160, 16)
        Me.Label66.TabIndex = 16
        Me.Label66.Text = "Taxonomic Procedures"
        '
        'lboxTaxID
        '
        Me.lboxTaxID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxTaxID.Location = New System.Drawing.Point(8, 226)
        Me.lboxTaxID.Name = "lboxTaxID"
        Me.lboxTaxID.Size = New System.Drawing.Size(270, 39)
        Me.lboxTaxID.TabIndex = 12
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(8, 207)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(200, 16)
        Me.Label65.TabIndex = 11
        Me.Label65.Text = "Identifier (optional)"
        '
        'lboxTaxIDRef
        '
        Me.lboxTaxIDRef.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxTaxIDRef.Location = New System.Drawing.Point(8, 136)
        Me.lboxTaxIDRef.Name = "lboxTaxIDRef"
        Me.lboxTaxIDRef.Size = New System.Drawing.Size(270, 39)
        Me.lboxTaxIDRef.TabIndex = 7
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(8, 117)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(200, 16)
        Me.Label64.TabIndex = 6
        Me.Label64.Text = "Identification Reference"
        '
        'lboxTaxSys
        '
        Me.lboxTaxSys.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxTaxSys.Location = New System.Drawing.Point(11, 43)
        Me.lboxTaxSys.Name = "lboxTaxSys"
        Me.lboxTaxSys.Size = New System.Drawing.Size(270, 39)
        Me.lboxTaxSys.TabIndex = 2
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(8, 24)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(200, 16)
        Me.Label63.TabIndex = 1
        Me.Label63.Text = "Classification System or Authority"
        '
        'Label62
        '
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(0, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(287, 21)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "Taxonomic System"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Button5)
        Me.Panel5.Controls.Add(Me.Button4)
        Me.Panel5.Controls.Add(Me.btnDelTaxKey)
        Me.Panel5.Controls.Add(Me.Button3)
        Me.Panel5.Controls.Add(Me.btnEditTaxKey)
        Me.Panel5.Controls.Add(Me.Button2)
        Me.Panel5.Controls.Add(Me.btnAddTaxKey)
        Me.Panel5.Controls.Add(Me.Button1)
        Me.Panel5.Controls.Add(Me.lboxTaxKey)
        Me.Panel5.Controls.Add(Me.Label61)
        Me.Panel5.Location = New System.Drawing.Point(8, 12)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(291, 112)
        Me.Panel5.TabIndex = 5
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(156, 399)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 24)
        Me.Button5.TabIndex = 11
        Me.Button5.Text = "Export"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(60, 399)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 24)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "Import"
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(188, 367)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Delete"
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(116, 367)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Edit"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(28, 367)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Add Child"
        '
        'lboxTaxKey
        '
        Me.lboxTaxKey.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxTaxKey.Location = New System.Drawing.Point(8, 24)
        Me.lboxTaxKey.Name = "lboxTaxKey"
        Me.lboxTaxKey.Size = New System.Drawing.Size(270, 39)
        Me.lboxTaxKey.TabIndex = 1
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(8, 8)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(161, 13)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Keywords/Taxon"
        '
        'OpenTaxonFileDialog
        '
        Me.OpenTaxonFileDialog.DefaultExt = "xml"
        Me.OpenTaxonFileDialog.Filter = "Taxonomic files (*.xml)|*.xml"
        '
        'SaveTaxonDialog
        '
        Me.SaveTaxonDialog.DefaultExt = "xml"
        Me.SaveTaxonDialog.Filter = "Metadata files (*.xml)|*.xml|All files|*.*"
        Me.SaveTaxonDialog.Title = "Save taxonomic classification"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(630, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 21
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'btnExpTaxa
        '
        Me.btnExpTaxa.Image = My.Resources.Resources.file_export_16x16
        Me.btnExpTaxa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExpTaxa.Location = New System.Drawing.Point(167, 249)
        Me.btnExpTaxa.Name = "btnExpTaxa"
        Me.btnExpTaxa.Size = New System.Drawing.Size(75, 23)
        Me.btnExpTaxa.TabIndex = 11
        Me.btnExpTaxa.Text = "Export"
        '
        'btnDelTaxRank
        '
        Me.btnDelTaxRank.Enabled = False
        Me.btnDelTaxRank.Image = CType(resources.GetObject("btnDelTaxRank.Image"), System.Drawing.Image)
        Me.btnDelTaxRank.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelTaxRank.Location = New System.Drawing.Point(203, 220)
        Me.btnDelTaxRank.Name = "btnDelTaxRank"
        Me.btnDelTaxRank.Size = New System.Drawing.Size(75, 23)
        Me.btnDelTaxRank.TabIndex = 9
        Me.btnDelTaxRank.Text = "Delete"
        '
        'btnEditTaxRank
        '
        Me.btnEditTaxRank.Enabled = False
        Me.btnEditTaxRank.Image = CType(resources.GetObject("btnEditTaxRank.Image"), System.Drawing.Image)
        Me.btnEditTaxRank.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTaxRank.Location = New System.Drawing.Point(122, 220)
        Me.btnEditTaxRank.Name = "btnEditTaxRank"
        Me.btnEditTaxRank.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTaxRank.TabIndex = 8
        Me.btnEditTaxRank.Text = "Edit"
        '
        'btnAddTaxRank
        '
        Me.btnAddTaxRank.Image = CType(resources.GetObject("btnAddTaxRank.Image"), System.Drawing.Image)
        Me.btnAddTaxRank.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTaxRank.Location = New System.Drawing.Point(41, 220)
        Me.btnAddTaxRank.Name = "btnAddTaxRank"
        Me.btnAddTaxRank.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTaxRank.TabIndex = 7
        Me.btnAddTaxRank.Text = "Add"
        '
        'btnDelVoucher
        '
        Me.btnDelVoucher.Enabled = False
        Me.btnDelVoucher.Image = CType(resources.GetObject("btnDelVoucher.Image"), System.Drawing.Image)
        Me.btnDelVoucher.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelVoucher.Location = New System.Drawing.Point(203, 549)
        Me.btnDelVoucher.Name = "btnDelVoucher"
        Me.btnDelVoucher.Size = New System.Drawing.Size(75, 23)
        Me.btnDelVoucher.TabIndex = 25
        Me.btnDelVoucher.Text = "Delete"
        '
        'btnEditVoucher
        '
        Me.btnEditVoucher.Enabled = False
        Me.btnEditVoucher.Image = CType(resources.GetObject("btnEditVoucher.Image"), System.Drawing.Image)
        Me.btnEditVoucher.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditVoucher.Location = New System.Drawing.Point(122, 549)
        Me.btnEditVoucher.Name = "btnEditVoucher"
        Me.btnEditVoucher.Size = New System.Drawing.Size(75, 23)
        Me.btnEditVoucher.TabIndex = 24
        Me.btnEditVoucher.Text = "Edit"
        '
        'btnAddVoucher
        '
        Me.btnAddVoucher.Image = CType(resources.GetObject("btnAddVoucher.Image"), System.Drawing.Image)
        Me.btnAddVoucher.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddVoucher.Location = New System.Drawing.Point(41, 549)
        Me.btnAddVoucher.Name = "btnAddVoucher"
        Me.btnAddVoucher.Size = New System.Drawing.Size(75, 23)
        Me.btnAddVoucher.TabIndex = 23
        Me.btnAddVoucher.Text = "Add"
        '
        'btnDelTaxID
        '
        Me.btnDelTaxID.Enabled = False
        Me.btnDelTaxID.Image = CType(resources.GetObject("btnDelTaxID.Image"), System.Drawing.Image)
        Me.btnDelTaxID.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelTaxID.Location = New System.Drawing.Point(203, 271)
        Me.btnDelTaxID.Name = "btnDelTaxID"
        Me.btnDelTaxID.Size = New System.Drawing.Size(75, 23)
        Me.btnDelTaxID.TabIndex = 15
        Me.btnDelTaxID.Text = "Delete"
        '
        'btnEditTaxID
        '
        Me.btnEditTaxID.Enabled = False
        Me.btnEditTaxID.Image = CType(resources.GetObject("btnEditTaxID.Image"), System.Drawing.Image)
        Me.btnEditTaxID.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTaxID.Location = New System.Drawing.Point(125, 270)
        Me.btnEditTaxID.Name = "btnEditTaxID"
        Me.btnEditTaxID.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTaxID.TabIndex = 14
        Me.btnEditTaxID.Text = "Edit"
        '
        'btnAddTaxID
        '
        Me.btnAddTaxID.Image = CType(resources.GetObject("btnAddTaxID.Image"), System.Drawing.Image)
        Me.btnAddTaxID.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTaxID.Location = New System.Drawing.Point(44, 270)
        Me.btnAddTaxID.Name = "btnAddTaxID"
        Me.btnAddTaxID.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTaxID.TabIndex = 13
        Me.btnAddTaxID.Text = "Add"
        '
        'btnDelTaxIDRef
        '
        Me.btnDelTaxIDRef.Enabled = False
        Me.btnDelTaxIDRef.Image = CType(resources.GetObject("btnDelTaxIDRef.Image"), System.Drawing.Image)
        Me.btnDelTaxIDRef.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelTaxIDRef.Location = New System.Drawing.Point(203, 181)
        Me.btnDelTaxIDRef.Name = "btnDelTaxIDRef"
        Me.btnDelTaxIDRef.Size = New System.Drawing.Size(75, 23)
        Me.btnDelTaxIDRef.TabIndex = 10
        Me.btnDelTaxIDRef.Text = "Delete"
        '
        'btnEditTaxIDRef
        '
        Me.btnEditTaxIDRef.Enabled = False
        Me.btnEditTaxIDRef.Image = CType(resources.GetObject("btnEditTaxIDRef.Image"), System.Drawing.Image)
        Me.btnEditTaxIDRef.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTaxIDRef.Location = New System.Drawing.Point(125, 181)
        Me.btnEditTaxIDRef.Name = "btnEditTaxIDRef"
        Me.btnEditTaxIDRef.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTaxIDRef.TabIndex = 9
        Me.btnEditTaxIDRef.Text = "Edit"
        '
        'btnAddTaxIDRef
        '
        Me.btnAddTaxIDRef.Image = CType(resources.GetObject("btnAddTaxIDRef.Image"), System.Drawing.Image)
        Me.btnAddTaxIDRef.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTaxIDRef.Location = New System.Drawing.Point(44, 181)
        Me.btnAddTaxIDRef.Name = "btnAddTaxIDRef"
        Me.btnAddTaxIDRef.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTaxIDRef.TabIndex = 8
        Me.btnAddTaxIDRef.Text = "Add"
        '
        'btnDelTaxSys
        '
        Me.btnDelTaxSys.Enabled = False
        Me.btnDelTaxSys.Image = CType(resources.GetObject("btnDelTaxSys.Image"), System.Drawing.Image)
        Me.btnDelTaxSys.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelTaxSys.Location = New System.Drawing.Point(206, 88)
        Me.btnDelTaxSys.Name = "btnDelTaxSys"
        Me.btnDelTaxSys.Size = New System.Drawing.Size(75, 23)
        Me.btnDelTaxSys.TabIndex = 5
        Me.btnDelTaxSys.Text = "Delete"
        '
        'btnEditTaxSys
        '
        Me.btnEditTaxSys.Enabled = False
        Me.btnEditTaxSys.Image = CType(resources.GetObject("btnEditTaxSys.Image"), System.Drawing.Image)
        Me.btnEditTaxSys.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTaxSys.Location = New System.Drawing.Point(125, 88)
        Me.btnEditTaxSys.Name = "btnEditTaxSys"
        Me.btnEditTaxSys.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTaxSys.TabIndex = 4
        Me.btnEditTaxSys.Text = "Edit"
        '
        'btnAddTaxSys
        '
        Me.btnAddTaxSys.Image = CType(resources.GetObject("btnAddTaxSys.Image"), System.Drawing.Image)
        Me.btnAddTaxSys.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTaxSys.Location = New System.Drawing.Point(44, 88)
        Me.btnAddTaxSys.Name = "btnAddTaxSys"
        Me.btnAddTaxSys.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTaxSys.TabIndex = 3
        Me.btnAddTaxSys.Text = "Add"
        '
        'btnDelTaxKey
        '
        Me.btnDelTaxKey.Enabled = False
        Me.btnDelTaxKey.Image = CType(resources.GetObject("btnDelTaxKey.Image"), System.Drawing.Image)
        Me.btnDelTaxKey.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelTaxKey.Location = New System.Drawing.Point(203, 69)
        Me.btnDelTaxKey.Name = "btnDelTaxKey"
        Me.btnDelTaxKey.Size = New System.Drawing.Size(75, 23)
        Me.btnDelTaxKey.TabIndex = 4
        Me.btnDelTaxKey.Text = "Delete"
        '
        'btnEditTaxKey
        '
        Me.btnEditTaxKey.Enabled = False
        Me.btnEditTaxKey.Image = CType(resources.GetObject("btnEditTaxKey.Image"), System.Drawing.Image)
        Me.btnEditTaxKey.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTaxKey.Location = New System.Drawing.Point(122, 69)
        Me.btnEditTaxKey.Name = "btnEditTaxKey"
        Me.btnEditTaxKey.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTaxKey.TabIndex = 3
        Me.btnEditTaxKey.Text = "Edit"
        '
        'btnAddTaxKey
        '
        Me.btnAddTaxKey.Image = CType(resources.GetObject("btnAddTaxKey.Image"), System.Drawing.Image)
        Me.btnAddTaxKey.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTaxKey.Location = New System.Drawing.Point(41, 69)
        Me.btnAddTaxKey.Name = "btnAddTaxKey"
        Me.btnAddTaxKey.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTaxKey.TabIndex = 2
        Me.btnAddTaxKey.Text = "Add"
        '
        'frmTabTaxonomy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(752, 633)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Name = "frmTabTaxonomy"
        Me.Text = "Taxonomy"
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnExpTaxa As System.Windows.Forms.Button
    Friend WithEvents btnImpTaxa As System.Windows.Forms.Button
    Friend WithEvents btnDelTaxRank As System.Windows.Forms.Button
    Friend WithEvents btnEditTaxRank As System.Windows.Forms.Button
    Friend WithEvents btnAddTaxRank As System.Windows.Forms.Button
    Friend WithEvents lboxLinneaus As System.Windows.Forms.ListBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txtTaxCover As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnDelVoucher As System.Windows.Forms.Button
    Friend WithEvents btnEditVoucher As System.Windows.Forms.Button
    Friend WithEvents btnAddVoucher As System.Windows.Forms.Button
    Friend WithEvents lboxVouchers As System.Windows.Forms.ListBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txtTaxComplete As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtTaxProc As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents btnDelTaxID As System.Windows.Forms.Button
    Friend WithEvents btnEditTaxID As System.Windows.Forms.Button
    Friend WithEvents btnAddTaxID As System.Windows.Forms.Button
    Friend WithEvents lboxTaxID As System.Windows.Forms.ListBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents btnDelTaxIDRef As System.Windows.Forms.Button
    Friend WithEvents btnEditTaxIDRef As System.Windows.Forms.Button
    Friend WithEvents btnAddTaxIDRef As System.Windows.Forms.Button
    Friend WithEvents lboxTaxIDRef As System.Windows.Forms.ListBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents btnDelTaxSys As System.Windows.Forms.Button
    Friend WithEvents btnEditTaxSys As System.Windows.Forms.Button
    Friend WithEvents btnAddTaxSys As System.Windows.Forms.Button
    Friend WithEvents lboxTaxSys As System.Windows.Forms.ListBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnDelTaxKey As System.Windows.Forms.Button
    Friend WithEvents btnEditTaxKey As System.Windows.Forms.Button
    Friend WithEvents btnAddTaxKey As System.Windows.Forms.Button
    Friend WithEvents lboxTaxKey As System.Windows.Forms.ListBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents OpenTaxonFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveTaxonDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents button_example As System.Windows.Forms.Button

End Class
