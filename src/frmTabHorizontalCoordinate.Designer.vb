<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabHorizontalCoordinate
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
        Me.lblHorizSys = New System.Windows.Forms.Label
        Me.rdoNone = New System.Windows.Forms.RadioButton
        Me.rdoGeographic = New System.Windows.Forms.RadioButton
        Me.rdoPlanar = New System.Windows.Forms.RadioButton
        Me.rdoLocal = New System.Windows.Forms.RadioButton
        Me.pnlGeographic = New System.Windows.Forms.Panel
        Me.lblLatRes = New System.Windows.Forms.Label
        Me.numLatRes = New System.Windows.Forms.NumericUpDown
        Me.lblLongRes = New System.Windows.Forms.Label
        Me.numLongRes = New System.Windows.Forms.NumericUpDown
        Me.lblGeoCoorUnits = New System.Windows.Forms.Label
        Me.cboxGeoCoorUnits = New System.Windows.Forms.ComboBox
        Me.pnlPlanar = New System.Windows.Forms.Panel
        Me.lblPlanar = New System.Windows.Forms.Label
        Me.lboxPlanar = New System.Windows.Forms.ListBox
        Me.btnAddPlanar = New System.Windows.Forms.Button
        Me.btnEditPlanar = New System.Windows.Forms.Button
        Me.btnDelPlanar = New System.Windows.Forms.Button
        Me.pnlLocal = New System.Windows.Forms.Panel
        Me.lblLocalDesc = New System.Windows.Forms.Label
        Me.txtLocalDesc = New System.Windows.Forms.TextBox
        Me.lblLocalGeoInfo = New System.Windows.Forms.Label
        Me.txtLocalGeoInfo = New System.Windows.Forms.TextBox
        Me.lblGeodetic = New System.Windows.Forms.Label
        Me.lblHorizName = New System.Windows.Forms.Label
        Me.cboxHorizName = New System.Windows.Forms.ComboBox
        Me.lblEllipsoid = New System.Windows.Forms.Label
        Me.cboxEllipsoid = New System.Windows.Forms.ComboBox
        Me.lblSemiMajor = New System.Windows.Forms.Label
        Me.numSemiMajor = New System.Windows.Forms.NumericUpDown
        Me.lblFlatten = New System.Windows.Forms.Label
        Me.numFlatten = New System.Windows.Forms.NumericUpDown
        Me.button_example = New System.Windows.Forms.Button
        Me.pnlGeographic.SuspendLayout()
        Me.pnlPlanar.SuspendLayout()
        Me.pnlLocal.SuspendLayout()
        CType(Me.numLatRes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLongRes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSemiMajor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFlatten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHorizSys
        '
        Me.lblHorizSys.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHorizSys.Location = New System.Drawing.Point(0, 0)
        Me.lblHorizSys.Name = "lblHorizSys"
        Me.lblHorizSys.Size = New System.Drawing.Size(600, 23)
        Me.lblHorizSys.TabIndex = 0
        Me.lblHorizSys.Text = "Horizontal Coordinate System Definition"
        Me.lblHorizSys.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rdoNone
        '
        Me.rdoNone.Checked = True
        Me.rdoNone.Location = New System.Drawing.Point(20, 35)
        Me.rdoNone.Name = "rdoNone"
        Me.rdoNone.Size = New System.Drawing.Size(90, 20)
        Me.rdoNone.TabIndex = 1
        Me.rdoNone.TabStop = True
        Me.rdoNone.Text = "None"
        '
        'rdoGeographic
        '
        Me.rdoGeographic.Location = New System.Drawing.Point(120, 35)
        Me.rdoGeographic.Name = "rdoGeographic"
        Me.rdoGeographic.Size = New System.Drawing.Size(90, 20)
        Me.rdoGeographic.TabIndex = 2
        Me.rdoGeographic.Text = "Geographic"
        '
        'rdoPlanar
        '
        Me.rdoPlanar.Location = New System.Drawing.Point(220, 35)
        Me.rdoPlanar.Name = "rdoPlanar"
        Me.rdoPlanar.Size = New System.Drawing.Size(90, 20)
        Me.rdoPlanar.TabIndex = 3
        Me.rdoPlanar.Text = "Planar"
        '
        'rdoLocal
        '
        Me.rdoLocal.Location = New System.Drawing.Point(320, 35)
        Me.rdoLocal.Name = "rdoLocal"
        Me.rdoLocal.Size = New System.Drawing.Size(90, 20)
        Me.rdoLocal.TabIndex = 4
        Me.rdoLocal.Text = "Local"
        '
        'pnlGeographic
        '
        Me.pnlGeographic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlGeographic.Controls.Add(Me.lblLatRes)
        Me.pnlGeographic.Controls.Add(Me.numLatRes)
        Me.pnlGeographic.Controls.Add(Me.lblLongRes)
        Me.pnlGeographic.Controls.Add(Me.numLongRes)
        Me.pnlGeographic.Controls.Add(Me.lblGeoCoorUnits)
        Me.pnlGeographic.Controls.Add(Me.cboxGeoCoorUnits)
        Me.pnlGeographic.Enabled = False
        Me.pnlGeographic.Location = New System.Drawing.Point(12, 65)
        Me.pnlGeographic.Name = "pnlGeographic"
        Me.pnlGeographic.Size = New System.Drawing.Size(580, 95)
        Me.pnlGeographic.TabIndex = 5
        '
        'lblLatRes
        '
        Me.lblLatRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatRes.Location = New System.Drawing.Point(10, 10)
        Me.lblLatRes.Name = "lblLatRes"
        Me.lblLatRes.Size = New System.Drawing.Size(158, 20)
        Me.lblLatRes.TabIndex = 0
        Me.lblLatRes.Text = "Latitude Resolution"
        '
        'numLatRes
        '
        Me.numLatRes.DecimalPlaces = 8
        Me.numLatRes.Location = New System.Drawing.Point(170, 8)
        Me.numLatRes.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.numLatRes.Name = "numLatRes"
        Me.numLatRes.Size = New System.Drawing.Size(130, 20)
        Me.numLatRes.TabIndex = 1
        Me.numLatRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLongRes
        '
        Me.lblLongRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLongRes.Location = New System.Drawing.Point(10, 36)
        Me.lblLongRes.Name = "lblLongRes"
        Me.lblLongRes.Size = New System.Drawing.Size(158, 20)
        Me.lblLongRes.TabIndex = 2
        Me.lblLongRes.Text = "Longitude Resolution"
        '
        'numLongRes
        '
        Me.numLongRes.DecimalPlaces = 8
        Me.numLongRes.Location = New System.Drawing.Point(170, 34)
        Me.numLongRes.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.numLongRes.Name = "numLongRes"
        Me.numLongRes.Size = New System.Drawing.Size(130, 20)
        Me.numLongRes.TabIndex = 3
        Me.numLongRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGeoCoorUnits
        '
        Me.lblGeoCoorUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeoCoorUnits.Location = New System.Drawing.Point(10, 62)
        Me.lblGeoCoorUnits.Name = "lblGeoCoorUnits"
        Me.lblGeoCoorUnits.Size = New System.Drawing.Size(160, 20)
        Me.lblGeoCoorUnits.TabIndex = 4
        Me.lblGeoCoorUnits.Text = "Geographic Coordinate Units"
        '
        'cboxGeoCoorUnits
        '
        Me.cboxGeoCoorUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxGeoCoorUnits.Items.AddRange(New Object() {"Decimal degrees", "Decimal minutes", "Decimal seconds", "Degrees and decimal minutes", "Degrees, minutes, and decimal seconds", "Radians", "Grads"})
        Me.cboxGeoCoorUnits.Location = New System.Drawing.Point(170, 60)
        Me.cboxGeoCoorUnits.Name = "cboxGeoCoorUnits"
        Me.cboxGeoCoorUnits.Size = New System.Drawing.Size(240, 21)
        Me.cboxGeoCoorUnits.TabIndex = 5
        '
        'pnlPlanar
        '
        Me.pnlPlanar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPlanar.Controls.Add(Me.lblPlanar)
        Me.pnlPlanar.Controls.Add(Me.lboxPlanar)
        Me.pnlPlanar.Controls.Add(Me.btnAddPlanar)
        Me.pnlPlanar.Controls.Add(Me.btnEditPlanar)
        Me.pnlPlanar.Controls.Add(Me.btnDelPlanar)
        Me.pnlPlanar.Enabled = False
        Me.pnlPlanar.Location = New System.Drawing.Point(12, 170)
        Me.pnlPlanar.Name = "pnlPlanar"
        Me.pnlPlanar.Size = New System.Drawing.Size(580, 115)
        Me.pnlPlanar.TabIndex = 6
        '
        'lblPlanar
        '
        Me.lblPlanar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanar.Location = New System.Drawing.Point(10, 10)
        Me.lblPlanar.Name = "lblPlanar"
        Me.lblPlanar.Size = New System.Drawing.Size(158, 20)
        Me.lblPlanar.TabIndex = 0
        Me.lblPlanar.Text = "Planar Coordinate Systems"
        '
        'lboxPlanar
        '
        Me.lboxPlanar.Location = New System.Drawing.Point(170, 8)
        Me.lboxPlanar.Name = "lboxPlanar"
        Me.lboxPlanar.Size = New System.Drawing.Size(310, 95)
        Me.lboxPlanar.TabIndex = 1
        '
        'btnAddPlanar
        '
        Me.btnAddPlanar.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddPlanar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddPlanar.Location = New System.Drawing.Point(490, 8)
        Me.btnAddPlanar.Name = "btnAddPlanar"
        Me.btnAddPlanar.Size = New System.Drawing.Size(75, 23)
        Me.btnAddPlanar.TabIndex = 2
        Me.btnAddPlanar.Text = "Add"
        '
        'btnEditPlanar
        '
        Me.btnEditPlanar.Enabled = False
        Me.btnEditPlanar.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditPlanar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditPlanar.Location = New System.Drawing.Point(490, 37)
        Me.btnEditPlanar.Name = "btnEditPlanar"
        Me.btnEditPlanar.Size = New System.Drawing.Size(75, 23)
        Me.btnEditPlanar.TabIndex = 3
        Me.btnEditPlanar.Text = "Edit"
        '
        'btnDelPlanar
        '
        Me.btnDelPlanar.Enabled = False
        Me.btnDelPlanar.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelPlanar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelPlanar.Location = New System.Drawing.Point(490, 66)
        Me.btnDelPlanar.Name = "btnDelPlanar"
        Me.btnDelPlanar.Size = New System.Drawing.Size(75, 23)
        Me.btnDelPlanar.TabIndex = 4
        Me.btnDelPlanar.Text = "Delete"
        '
        'pnlLocal
        '
        Me.pnlLocal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlLocal.Controls.Add(Me.lblLocalDesc)
        Me.pnlLocal.Controls.Add(Me.txtLocalDesc)
        Me.pnlLocal.Controls.Add(Me.lblLocalGeoInfo)
        Me.pnlLocal.Controls.Add(Me.txtLocalGeoInfo)
        Me.pnlLocal.Enabled = False
        Me.pnlLocal.Location = New System.Drawing.Point(12, 295)
        Me.pnlLocal.Name = "pnlLocal"
        Me.pnlLocal.Size = New System.Drawing.Size(580, 115)
        Me.pnlLocal.TabIndex = 7
        '
        'lblLocalDesc
        '
        Me.lblLocalDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalDesc.Location = New System.Drawing.Point(10, 10)
        Me.lblLocalDesc.Name = "lblLocalDesc"
        Me.lblLocalDesc.Size = New System.Drawing.Size(158, 20)
        Me.lblLocalDesc.TabIndex = 0
        Me.lblLocalDesc.Text = "Local Description"
        '
        'txtLocalDesc
        '
        Me.txtLocalDesc.Multiline = True
        Me.txtLocalDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLocalDesc.Location = New System.Drawing.Point(170, 8)
        Me.txtLocalDesc.Name = "txtLocalDesc"
        Me.txtLocalDesc.Size = New System.Drawing.Size(395, 45)
        Me.txtLocalDesc.TabIndex = 1
        '
        'lblLocalGeoInfo
        '
        Me.lblLocalGeoInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalGeoInfo.Location = New System.Drawing.Point(10, 61)
        Me.lblLocalGeoInfo.Name = "lblLocalGeoInfo"
        Me.lblLocalGeoInfo.Size = New System.Drawing.Size(158, 20)
        Me.lblLocalGeoInfo.TabIndex = 2
        Me.lblLocalGeoInfo.Text = "Local Georeference Information"
        '
        'txtLocalGeoInfo
        '
        Me.txtLocalGeoInfo.Multiline = True
        Me.txtLocalGeoInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLocalGeoInfo.Location = New System.Drawing.Point(170, 59)
        Me.txtLocalGeoInfo.Name = "txtLocalGeoInfo"
        Me.txtLocalGeoInfo.Size = New System.Drawing.Size(395, 45)
        Me.txtLocalGeoInfo.TabIndex = 3
        '
        'lblGeodetic
        '
        Me.lblGeodetic.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeodetic.Location = New System.Drawing.Point(12, 425)
        Me.lblGeodetic.Name = "lblGeodetic"
        Me.lblGeodetic.Size = New System.Drawing.Size(580, 23)
        Me.lblGeodetic.TabIndex = 8
        Me.lblGeodetic.Text = "Geodetic Model"
        Me.lblGeodetic.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHorizName
        '
        Me.lblHorizName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHorizName.Location = New System.Drawing.Point(22, 455)
        Me.lblHorizName.Name = "lblHorizName"
        Me.lblHorizName.Size = New System.Drawing.Size(158, 20)
        Me.lblHorizName.TabIndex = 9
        Me.lblHorizName.Text = "Horizontal Datum Name"
        '
        'cboxHorizName
        '
        Me.cboxHorizName.Items.AddRange(New Object() {"North American Datum of 1927", "North American Datum of 1983"})
        Me.cboxHorizName.Location = New System.Drawing.Point(182, 453)
        Me.cboxHorizName.Name = "cboxHorizName"
        Me.cboxHorizName.Size = New System.Drawing.Size(300, 21)
        Me.cboxHorizName.TabIndex = 10
        '
        'lblEllipsoid
        '
        Me.lblEllipsoid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEllipsoid.Location = New System.Drawing.Point(22, 482)
        Me.lblEllipsoid.Name = "lblEllipsoid"
        Me.lblEllipsoid.Size = New System.Drawing.Size(158, 20)
        Me.lblEllipsoid.TabIndex = 11
        Me.lblEllipsoid.Text = "Ellipsoid Name"
        '
        'cboxEllipsoid
        '
        Me.cboxEllipsoid.Items.AddRange(New Object() {"Clarke 1866", "Geodetic Reference System 80"})
        Me.cboxEllipsoid.Location = New System.Drawing.Point(182, 480)
        Me.cboxEllipsoid.Name = "cboxEllipsoid"
        Me.cboxEllipsoid.Size = New System.Drawing.Size(300, 21)
        Me.cboxEllipsoid.TabIndex = 12
        '
        'lblSemiMajor
        '
        Me.lblSemiMajor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSemiMajor.Location = New System.Drawing.Point(22, 509)
        Me.lblSemiMajor.Name = "lblSemiMajor"
        Me.lblSemiMajor.Size = New System.Drawing.Size(158, 20)
        Me.lblSemiMajor.TabIndex = 13
        Me.lblSemiMajor.Text = "Semi-major Axis"
        '
        'numSemiMajor
        '
        Me.numSemiMajor.DecimalPlaces = 3
        Me.numSemiMajor.Location = New System.Drawing.Point(182, 507)
        Me.numSemiMajor.Maximum = New Decimal(New Integer() {6500000, 0, 0, 0})
        Me.numSemiMajor.Name = "numSemiMajor"
        Me.numSemiMajor.Size = New System.Drawing.Size(130, 20)
        Me.numSemiMajor.TabIndex = 14
        Me.numSemiMajor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numSemiMajor.Value = New Decimal(New Integer() {6378137, 0, 0, 0})
        '
        'lblFlatten
        '
        Me.lblFlatten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlatten.Location = New System.Drawing.Point(22, 535)
        Me.lblFlatten.Name = "lblFlatten"
        Me.lblFlatten.Size = New System.Drawing.Size(158, 20)
        Me.lblFlatten.TabIndex = 15
        Me.lblFlatten.Text = "Denominator of Flattening Ratio"
        '
        'numFlatten
        '
        Me.numFlatten.DecimalPlaces = 11
        Me.numFlatten.Location = New System.Drawing.Point(182, 533)
        Me.numFlatten.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.numFlatten.Name = "numFlatten"
        Me.numFlatten.Size = New System.Drawing.Size(130, 20)
        Me.numFlatten.TabIndex = 16
        Me.numFlatten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numFlatten.Value = New Decimal(New Integer() {1469306664, 6944, 0, 720896})
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(613, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 17
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmTabHorizontalCoordinate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.numFlatten)
        Me.Controls.Add(Me.lblFlatten)
        Me.Controls.Add(Me.numSemiMajor)
        Me.Controls.Add(Me.lblSemiMajor)
        Me.Controls.Add(Me.cboxEllipsoid)
        Me.Controls.Add(Me.lblEllipsoid)
        Me.Controls.Add(Me.cboxHorizName)
        Me.Controls.Add(Me.lblHorizName)
        Me.Controls.Add(Me.lblGeodetic)
        Me.Controls.Add(Me.pnlLocal)
        Me.Controls.Add(Me.pnlPlanar)
        Me.Controls.Add(Me.pnlGeographic)
        Me.Controls.Add(Me.rdoLocal)
        Me.Controls.Add(Me.rdoPlanar)
        Me.Controls.Add(Me.rdoGeographic)
        Me.Controls.Add(Me.rdoNone)
        Me.Controls.Add(Me.lblHorizSys)
        Me.Name = "frmTabHorizontalCoordinate"
        Me.Text = "Horizontal Coordinate System Definition"
        Me.pnlGeographic.ResumeLayout(False)
        Me.pnlGeographic.PerformLayout()
        Me.pnlPlanar.ResumeLayout(False)
        Me.pnlPlanar.PerformLayout()
        Me.pnlLocal.ResumeLayout(False)
        Me.pnlLocal.PerformLayout()
        CType(Me.numLatRes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLongRes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSemiMajor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFlatten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHorizSys As System.Windows.Forms.Label
    Friend WithEvents rdoNone As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGeographic As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPlanar As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLocal As System.Windows.Forms.RadioButton
    Friend WithEvents pnlGeographic As System.Windows.Forms.Panel
    Friend WithEvents lblLatRes As System.Windows.Forms.Label
    Friend WithEvents numLatRes As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLongRes As System.Windows.Forms.Label
    Friend WithEvents numLongRes As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblGeoCoorUnits As System.Windows.Forms.Label
    Friend WithEvents cboxGeoCoorUnits As System.Windows.Forms.ComboBox
    Friend WithEvents pnlPlanar As System.Windows.Forms.Panel
    Friend WithEvents lblPlanar As System.Windows.Forms.Label
    Friend WithEvents lboxPlanar As System.Windows.Forms.ListBox
    Friend WithEvents btnAddPlanar As System.Windows.Forms.Button
    Friend WithEvents btnEditPlanar As System.Windows.Forms.Button
    Friend WithEvents btnDelPlanar As System.Windows.Forms.Button
    Friend WithEvents pnlLocal As System.Windows.Forms.Panel
    Friend WithEvents lblLocalDesc As System.Windows.Forms.Label
    Friend WithEvents txtLocalDesc As System.Windows.Forms.TextBox
    Friend WithEvents lblLocalGeoInfo As System.Windows.Forms.Label
    Friend WithEvents txtLocalGeoInfo As System.Windows.Forms.TextBox
    Friend WithEvents lblGeodetic As System.Windows.Forms.Label
    Friend WithEvents lblHorizName As System.Windows.Forms.Label
    Friend WithEvents cboxHorizName As System.Windows.Forms.ComboBox
    Friend WithEvents lblEllipsoid As System.Windows.Forms.Label
    Friend WithEvents cboxEllipsoid As System.Windows.Forms.ComboBox
    Friend WithEvents lblSemiMajor As System.Windows.Forms.Label
    Friend WithEvents numSemiMajor As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFlatten As System.Windows.Forms.Label
    Friend WithEvents numFlatten As System.Windows.Forms.NumericUpDown
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
