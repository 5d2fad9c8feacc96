Partial Class frmPlanar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents pnlLocal As System.Windows.Forms.Panel
    Friend WithEvents txtGeoRef As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLocalDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlGrid As System.Windows.Forms.Panel
    Friend WithEvents btnGrid As System.Windows.Forms.Button
    Friend WithEvents cboxGrid As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlMap As System.Windows.Forms.Panel
    Friend WithEvents btnMap As System.Windows.Forms.Button
    Friend WithEvents cboxMap As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlSystem As System.Windows.Forms.Panel
    Friend WithEvents rdoLocal As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGrid As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMap As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlBearing As System.Windows.Forms.Panel
    Friend WithEvents cboxMerid As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboxBearDir As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboxBearUnits As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboxPlanUnits As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboxEncode As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents numYRes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents numXRes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numBearRes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents numDistRes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents pnlCoord As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lboxGrid As System.Windows.Forms.ListBox
    Friend WithEvents btnAddMap As System.Windows.Forms.Button
    Friend WithEvents btnCancel1 As System.Windows.Forms.Button
    Friend WithEvents btnOK1 As System.Windows.Forms.Button
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlanar))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtGeoRef = New System.Windows.Forms.TextBox
        Me.txtLocalDesc = New System.Windows.Forms.TextBox
        Me.lboxGrid = New System.Windows.Forms.ListBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.button_example = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.pnlLocal = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlGrid = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.btnGrid = New System.Windows.Forms.Button
        Me.cboxGrid = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnlMap = New System.Windows.Forms.Panel
        Me.btnAddMap = New System.Windows.Forms.Button
        Me.btnMap = New System.Windows.Forms.Button
        Me.cboxMap = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlSystem = New System.Windows.Forms.Panel
        Me.rdoLocal = New System.Windows.Forms.RadioButton
        Me.rdoGrid = New System.Windows.Forms.RadioButton
        Me.rdoMap = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnCancel1 = New System.Windows.Forms.Button
        Me.btnOK1 = New System.Windows.Forms.Button
        Me.pnlCoord = New System.Windows.Forms.Panel
        Me.numYRes = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.numXRes = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.pnlBearing = New System.Windows.Forms.Panel
        Me.numBearRes = New System.Windows.Forms.NumericUpDown
        Me.Label18 = New System.Windows.Forms.Label
        Me.numDistRes = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.cboxMerid = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboxBearDir = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboxBearUnits = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboxPlanUnits = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboxEncode = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlLocal.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        Me.pnlMap.SuspendLayout()
        Me.pnlSystem.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlCoord.SuspendLayout()
        CType(Me.numYRes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numXRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBearing.SuspendLayout()
        CType(Me.numBearRes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDistRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'txtGeoRef
        '
        Me.txtGeoRef.AcceptsReturn = True
        Me.txtGeoRef.Location = New System.Drawing.Point(8, 160)
        Me.txtGeoRef.Multiline = True
        Me.txtGeoRef.Name = "txtGeoRef"
        Me.txtGeoRef.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGeoRef.Size = New System.Drawing.Size(270, 75)
        Me.txtGeoRef.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtGeoRef, "information to register local system to Earth")
        '
        'txtLocalDesc
        '
        Me.txtLocalDesc.AcceptsReturn = True
        Me.txtLocalDesc.Location = New System.Drawing.Point(8, 48)
        Me.txtLocalDesc.Multiline = True
        Me.txtLocalDesc.Name = "txtLocalDesc"
        Me.txtLocalDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLocalDesc.Size = New System.Drawing.Size(270, 75)
        Me.txtLocalDesc.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtLocalDesc, "describe local planar system")
        '
        'lboxGrid
        '
        Me.lboxGrid.Location = New System.Drawing.Point(75, 56)
        Me.lboxGrid.Name = "lboxGrid"
        Me.lboxGrid.Size = New System.Drawing.Size(149, 82)
        Me.lboxGrid.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.lboxGrid, "select a projection if options are presented")
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(591, 412)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.button_example)
        Me.TabPage1.Controls.Add(Me.btnCancel)
        Me.TabPage1.Controls.Add(Me.btnOK)
        Me.TabPage1.Controls.Add(Me.pnlLocal)
        Me.TabPage1.Controls.Add(Me.pnlGrid)
        Me.TabPage1.Controls.Add(Me.pnlMap)
        Me.TabPage1.Controls.Add(Me.pnlSystem)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(583, 385)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Coordinate System"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(465, 3)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 21
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(481, 345)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(400, 345)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlLocal
        '
        Me.pnlLocal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlLocal.Controls.Add(Me.txtGeoRef)
        Me.pnlLocal.Controls.Add(Me.Label6)
        Me.pnlLocal.Controls.Add(Me.txtLocalDesc)
        Me.pnlLocal.Controls.Add(Me.Label5)
        Me.pnlLocal.Controls.Add(Me.Label4)
        Me.pnlLocal.Location = New System.Drawing.Point(267, 62)
        Me.pnlLocal.Name = "pnlLocal"
        Me.pnlLocal.Size = New System.Drawing.Size(289, 277)
        Me.pnlLocal.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(232, 23)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Local Planar Georeference Information"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Local Planar Description"
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(285, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Local Planar"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlGrid
        '
        Me.pnlGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlGrid.Controls.Add(Me.lboxGrid)
        Me.pnlGrid.Controls.Add(Me.Label20)
        Me.pnlGrid.Controls.Add(Me.btnGrid)
        Me.pnlGrid.Controls.Add(Me.cboxGrid)
        Me.pnlGrid.Controls.Add(Me.Label3)
        Me.pnlGrid.Location = New System.Drawing.Point(21, 160)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(240, 179)
        Me.pnlGrid.TabIndex = 9
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(5, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 32)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Grid Projection"
        '
        'btnGrid
        '
        Me.btnGrid.Image = CType(resources.GetObject("btnGrid.Image"), System.Drawing.Image)
        Me.btnGrid.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGrid.Location = New System.Drawing.Point(149, 144)
        Me.btnGrid.Name = "btnGrid"
        Me.btnGrid.Size = New System.Drawing.Size(75, 23)
        Me.btnGrid.TabIndex = 7
        Me.btnGrid.Text = "Edit Parameters"
        '
        'cboxGrid
        '
        Me.cboxGrid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxGrid.Items.AddRange(New Object() {"Universal Transverse Mercator", "Universal Polar Stereographic", "State Plane Coordinate System 1927", "State Plane Coordinate System 1983", "ARC Coordinate System", "other grid system"})
        Me.cboxGrid.Location = New System.Drawing.Point(8, 26)
        Me.cboxGrid.Name = "cboxGrid"
        Me.cboxGrid.Size = New System.Drawing.Size(216, 21)
        Me.cboxGrid.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(236, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Grid Coordinate System"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMap
        '
        Me.pnlMap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlMap.Controls.Add(Me.btnAddMap)
        Me.pnlMap.Controls.Add(Me.btnMap)
        Me.pnlMap.Controls.Add(Me.cboxMap)
        Me.pnlMap.Controls.Add(Me.Label2)
        Me.pnlMap.Location = New System.Drawing.Point(21, 62)
        Me.pnlMap.Name = "pnlMap"
        Me.pnlMap.Size = New System.Drawing.Size(240, 92)
        Me.pnlMap.TabIndex = 8
        '
        'btnAddMap
        '
        Me.btnAddMap.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddMap.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddMap.Location = New System.Drawing.Point(68, 51)
        Me.btnAddMap.Name = "btnAddMap"
        Me.btnAddMap.Size = New System.Drawing.Size(75, 23)
        Me.btnAddMap.TabIndex = 2
        Me.btnAddMap.Text = "New"
        '
        'btnMap
        '
        Me.btnMap.Image = CType(resources.GetObject("btnMap.Image"), System.Drawing.Image)
        Me.btnMap.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMap.Location = New System.Drawing.Point(149, 51)
        Me.btnMap.Name = "btnMap"
        Me.btnMap.Size = New System.Drawing.Size(75, 23)
        Me.btnMap.TabIndex = 3
        Me.btnMap.Text = "Edit Parameters"
        '
        'cboxMap
        '
        Me.cboxMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxMap.Items.AddRange(New Object() {"Albers Conical Equal Area", "Azimuthal Equidistant", "Equidistant Conic", "Equirectangular", "General Vertical Near-sided Projection", "Gnomonic", "Lambert Azimuthal Equal Area", "Lambert Conformal Conic", "Mercator", "Modified Stereographic for Alaska", "Miller Cylindrical", "Oblique Mercator", "Orthographic", "Polar Stereographic", "Polyconic", "Robinson", "Sinusoidal", "Space Oblique Mercator", "Stereographic", "Transverse Mercator", "van der Grinten"})
        Me.cboxMap.Location = New System.Drawing.Point(8, 24)
        Me.cboxMap.Name = "cboxMap"
        Me.cboxMap.Size = New System.Drawing.Size(216, 21)
        Me.cboxMap.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(236, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Map Projection"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlSystem
        '
        Me.pnlSystem.Controls.Add(Me.rdoLocal)
        Me.pnlSystem.Controls.Add(Me.rdoGrid)
        Me.pnlSystem.Controls.Add(Me.rdoMap)
        Me.pnlSystem.Location = New System.Drawing.Point(98, 16)
        Me.pnlSystem.Name = "pnlSystem"
        Me.pnlSystem.Size = New System.Drawing.Size(368, 40)
        Me.pnlSystem.TabIndex = 7
        Me.pnlSystem.TabStop = True
        '
        'rdoLocal
        '
        Me.rdoLocal.Location = New System.Drawing.Point(256, 8)
        Me.rdoLocal.Name = "rdoLocal"
        Me.rdoLocal.Size = New System.Drawing.Size(104, 24)
        Me.rdoLocal.TabIndex = 2
        Me.rdoLocal.TabStop = True
        Me.rdoLocal.Text = "Local Planar"
        '
        'rdoGrid
        '
        Me.rdoGrid.Location = New System.Drawing.Point(112, 8)
        Me.rdoGrid.Name = "rdoGrid"
        Me.rdoGrid.Size = New System.Drawing.Size(144, 24)
        Me.rdoGrid.TabIndex = 1
        Me.rdoGrid.TabStop = True
        Me.rdoGrid.Text = "Grid Coordinate System"
        '
        'rdoMap
        '
        Me.rdoMap.Location = New System.Drawing.Point(8, 8)
        Me.rdoMap.Name = "rdoMap"
        Me.rdoMap.Size = New System.Drawing.Size(104, 24)
        Me.rdoMap.TabIndex = 0
        Me.rdoMap.TabStop = True
        Me.rdoMap.Text = "Map Projection"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "System Used"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.btnCancel1)
        Me.TabPage2.Controls.Add(Me.btnOK1)
        Me.TabPage2.Controls.Add(Me.pnlCoord)
        Me.TabPage2.Controls.Add(Me.pnlBearing)
        Me.TabPage2.Controls.Add(Me.cboxPlanUnits)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.cboxEncode)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.ImageIndex = 0
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(583, 385)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Planar Coordinate Information"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.app_help_48x48
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(465, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 48)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "EXAMPLE"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnCancel1
        '
        Me.btnCancel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel1.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel1.Location = New System.Drawing.Point(297, 351)
        Me.btnCancel1.Name = "btnCancel1"
        Me.btnCancel1.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel1.TabIndex = 18
        Me.btnCancel1.Text = "Cancel"
        Me.btnCancel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK1
        '
        Me.btnOK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK1.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK1.Location = New System.Drawing.Point(216, 351)
        Me.btnOK1.Name = "btnOK1"
        Me.btnOK1.Size = New System.Drawing.Size(75, 23)
        Me.btnOK1.TabIndex = 17
        Me.btnOK1.Text = "OK"
        Me.btnOK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlCoord
        '
        Me.pnlCoord.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlCoord.Controls.Add(Me.numYRes)
        Me.pnlCoord.Controls.Add(Me.Label13)
        Me.pnlCoord.Controls.Add(Me.numXRes)
        Me.pnlCoord.Controls.Add(Me.Label12)
        Me.pnlCoord.Controls.Add(Me.Label17)
        Me.pnlCoord.Location = New System.Drawing.Point(21, 82)
        Me.pnlCoord.Name = "pnlCoord"
        Me.pnlCoord.Size = New System.Drawing.Size(301, 74)
        Me.pnlCoord.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.pnlCoord, "Position of a point encoding by measuring its distance from perpendicular referen" & _
                    "ce axes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(""coordinate pair"" ""row and column"")")
        '
        'numYRes
        '
        Me.numYRes.DecimalPlaces = 2
        Me.numYRes.Location = New System.Drawing.Point(147, 43)
        Me.numYRes.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numYRes.Name = "numYRes"
        Me.numYRes.Size = New System.Drawing.Size(104, 20)
        Me.numYRes.TabIndex = 8
        Me.numYRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.numYRes, "(Nominal) minimum distance between ""y"", or row, values of 2 adjacent points, expr" & _
                    "essed in Planar Distance Units.")
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(144, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 16)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Ordinate Resolution"
        '
        'numXRes
        '
        Me.numXRes.DecimalPlaces = 2
        Me.numXRes.Location = New System.Drawing.Point(11, 43)
        Me.numXRes.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numXRes.Name = "numXRes"
        Me.numXRes.Size = New System.Drawing.Size(104, 20)
        Me.numXRes.TabIndex = 6
        Me.numXRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.numXRes, "(Nominal) minimum distance between ""x"", or column, values of 2 adjacent points, ex" & _
                    "pressed in Planar Distance Units.")
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 16)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Abscissa Resolution"
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(297, 24)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Coordinate Representation"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlBearing
        '
        Me.pnlBearing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlBearing.Controls.Add(Me.numBearRes)
        Me.pnlBearing.Controls.Add(Me.Label18)
        Me.pnlBearing.Controls.Add(Me.numDistRes)
        Me.pnlBearing.Controls.Add(Me.Label19)
        Me.pnlBearing.Controls.Add(Me.cboxMerid)
        Me.pnlBearing.Controls.Add(Me.Label16)
        Me.pnlBearing.Controls.Add(Me.cboxBearDir)
        Me.pnlBearing.Controls.Add(Me.Label15)
        Me.pnlBearing.Controls.Add(Me.cboxBearUnits)
        Me.pnlBearing.Controls.Add(Me.Label14)
        Me.pnlBearing.Controls.Add(Me.Label11)
        Me.pnlBearing.Location = New System.Drawing.Point(21, 162)
        Me.pnlBearing.Name = "pnlBearing"
        Me.pnlBearing.Size = New System.Drawing.Size(351, 183)
        Me.pnlBearing.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.pnlBearing, "Method of encoding position of a point by measuring its distance and direction (a" & _
                    "ximuth angle) from another point.")
        '
        'numBearRes
        '
        Me.numBearRes.DecimalPlaces = 2
        Me.numBearRes.Location = New System.Drawing.Point(11, 112)
        Me.numBearRes.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numBearRes.Name = "numBearRes"
        Me.numBearRes.Size = New System.Drawing.Size(104, 20)
        Me.numBearRes.TabIndex = 8
        Me.numBearRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.numBearRes, "Minimum angle measurable between 2 points, expressed in Bearing Units.")
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 93)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Bearing Resolution"
        '
        'numDistRes
        '
        Me.numDistRes.DecimalPlaces = 2
        Me.numDistRes.Location = New System.Drawing.Point(11, 56)
        Me.numDistRes.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numDistRes.Name = "numDistRes"
        Me.numDistRes.Size = New System.Drawing.Size(104, 20)
        Me.numDistRes.TabIndex = 6
        Me.numDistRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.numDistRes, "Minimum distance measurable between 2 points, expressed in Planar Distance Units." & _
                    "")
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 16)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "Distance Resolution"
        '
        'cboxMerid
        '
        Me.cboxMerid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxMerid.Items.AddRange(New Object() {"Assumed", "Grid", "Magnetic", "Astronomic", "Geodetic"})
        Me.cboxMerid.Location = New System.Drawing.Point(147, 111)
        Me.cboxMerid.Name = "cboxMerid"
        Me.cboxMerid.Size = New System.Drawing.Size(160, 21)
        Me.cboxMerid.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.cboxMerid, "Axis from which the bearing is measured. Choose from the list provided.")
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(144, 93)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(168, 16)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Bearing Reference Meridian"
        '
        'cboxBearDir
        '
        Me.cboxBearDir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxBearDir.Items.AddRange(New Object() {"North", "South"})
        Me.cboxBearDir.Location = New System.Drawing.Point(147, 55)
        Me.cboxBearDir.Name = "cboxBearDir"
        Me.cboxBearDir.Size = New System.Drawing.Size(160, 21)
        Me.cboxBearDir.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cboxBearDir, "Direction from which the bearing is measured. Choose from the list provided.")
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(144, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 16)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Bearing Reference Direction"
        '
        'cboxBearUnits
        '
        Me.cboxBearUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxBearUnits.Items.AddRange(New Object() {"Decimal degrees", "Decimal minutes", "Decimal seconds", "Degrees and decimal minutes", "Degrees, minutes, and decimal seconds", "Radians", "Grads"})
        Me.cboxBearUnits.Location = New System.Drawing.Point(92, 146)
        Me.cboxBearUnits.Name = "cboxBearUnits"
        Me.cboxBearUnits.Size = New System.Drawing.Size(240, 21)
        Me.cboxBearUnits.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.cboxBearUnits, "Units of measure used for angles. Choose from list provided.")
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 149)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 16)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Bearing Units"
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(347, 24)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Distance and Bearing Representation"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboxPlanUnits
        '
        Me.cboxPlanUnits.Items.AddRange(New Object() {"meters", "international feet", "survey feet"})
        Me.cboxPlanUnits.Location = New System.Drawing.Point(154, 55)
        Me.cboxPlanUnits.Name = "cboxPlanUnits"
        Me.cboxPlanUnits.Size = New System.Drawing.Size(168, 21)
        Me.cboxPlanUnits.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.cboxPlanUnits, "Units of measure for distances. Can enter units other than those presented.")
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 16)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Planar Distance Units"
        '
        'cboxEncode
        '
        Me.cboxEncode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxEncode.Items.AddRange(New Object() {"coordinate pair", "distance and bearing", "row and column"})
        Me.cboxEncode.Location = New System.Drawing.Point(154, 16)
        Me.cboxEncode.Name = "cboxEncode"
        Me.cboxEncode.Size = New System.Drawing.Size(168, 21)
        Me.cboxEncode.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cboxEncode, "Method of representing horizontal position." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "values: ""coordinate pair"", ""dist" & _
                    "ance and bearing"", ""row and column""")
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 32)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Planar Coordinate Encoding Method"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "field_MAN.png")
        Me.ImageList1.Images.SetKeyName(1, "field_INF.png")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        '
        'frmPlanar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(591, 431)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPlanar"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Planar Coordinate System Definition"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pnlLocal.ResumeLayout(False)
        Me.pnlLocal.PerformLayout()
        Me.pnlGrid.ResumeLayout(False)
        Me.pnlMap.ResumeLayout(False)
        Me.pnlSystem.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlCoord.ResumeLayout(False)
        CType(Me.numYRes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numXRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBearing.ResumeLayout(False)
        CType(Me.numBearRes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDistRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
