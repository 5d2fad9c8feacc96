<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabSpatialDomain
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
        Me.lblGeoExt = New System.Windows.Forms.Label
        Me.txtGeoExt = New System.Windows.Forms.TextBox
        Me.lblWestBC = New System.Windows.Forms.Label
        Me.numWestBC = New System.Windows.Forms.NumericUpDown
        Me.lblEastBC = New System.Windows.Forms.Label
        Me.numEastBC = New System.Windows.Forms.NumericUpDown
        Me.lblNorthBC = New System.Windows.Forms.Label
        Me.numNorthBC = New System.Windows.Forms.NumericUpDown
        Me.lblSouthBC = New System.Windows.Forms.Label
        Me.numSouthBC = New System.Windows.Forms.NumericUpDown
        Me.lblAltMin = New System.Windows.Forms.Label
        Me.numAltMin = New System.Windows.Forms.NumericUpDown
        Me.lblAltMax = New System.Windows.Forms.Label
        Me.numAltMax = New System.Windows.Forms.NumericUpDown
        Me.lblAltUnits = New System.Windows.Forms.Label
        Me.cboxIDaltDistU = New System.Windows.Forms.ComboBox
        Me.lblGPoly = New System.Windows.Forms.Label
        Me.lboxGPoly = New System.Windows.Forms.ListBox
        Me.btnAddGPoly = New System.Windows.Forms.Button
        Me.btnEditGPoly = New System.Windows.Forms.Button
        Me.btnDelGPoly = New System.Windows.Forms.Button
        Me.button_example = New System.Windows.Forms.Button
        CType(Me.numWestBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEastBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNorthBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSouthBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAltMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAltMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblGeoExt
        '
        Me.lblGeoExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeoExt.Location = New System.Drawing.Point(12, 15)
        Me.lblGeoExt.Name = "lblGeoExt"
        Me.lblGeoExt.Size = New System.Drawing.Size(250, 20)
        Me.lblGeoExt.TabIndex = 0
        Me.lblGeoExt.Text = "Description of Geographic Extent"
        '
        'txtGeoExt
        '
        Me.txtGeoExt.AcceptsReturn = True
        Me.txtGeoExt.Multiline = True
        Me.txtGeoExt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGeoExt.Location = New System.Drawing.Point(12, 35)
        Me.txtGeoExt.Name = "txtGeoExt"
        Me.txtGeoExt.Size = New System.Drawing.Size(580, 60)
        Me.txtGeoExt.TabIndex = 1
        '
        'lblWestBC
        '
        Me.lblWestBC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWestBC.Location = New System.Drawing.Point(12, 112)
        Me.lblWestBC.Name = "lblWestBC"
        Me.lblWestBC.Size = New System.Drawing.Size(158, 20)
        Me.lblWestBC.TabIndex = 2
        Me.lblWestBC.Text = "West Bounding Coordinate"
        '
        'numWestBC
        '
        Me.numWestBC.DecimalPlaces = 5
        Me.numWestBC.Location = New System.Drawing.Point(170, 110)
        Me.numWestBC.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.numWestBC.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.numWestBC.Name = "numWestBC"
        Me.numWestBC.Size = New System.Drawing.Size(110, 20)
        Me.numWestBC.TabIndex = 3
        Me.numWestBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEastBC
        '
        Me.lblEastBC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEastBC.Location = New System.Drawing.Point(300, 112)
        Me.lblEastBC.Name = "lblEastBC"
        Me.lblEastBC.Size = New System.Drawing.Size(160, 20)
        Me.lblEastBC.TabIndex = 4
        Me.lblEastBC.Text = "East Bounding Coordinate"
        '
        'numEastBC
        '
        Me.numEastBC.DecimalPlaces = 5
        Me.numEastBC.Location = New System.Drawing.Point(470, 110)
        Me.numEastBC.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.numEastBC.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.numEastBC.Name = "numEastBC"
        Me.numEastBC.Size = New System.Drawing.Size(110, 20)
        Me.numEastBC.TabIndex = 5
        Me.numEastBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNorthBC
        '
        Me.lblNorthBC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNorthBC.Location = New System.Drawing.Point(12, 142)
        Me.lblNorthBC.Name = "lblNorthBC"
        Me.lblNorthBC.Size = New System.Drawing.Size(158, 20)
        Me.lblNorthBC.TabIndex = 6
        Me.lblNorthBC.Text = "North Bounding Coordinate"
        '
        'numNorthBC
        '
        Me.numNorthBC.DecimalPlaces = 5
        Me.numNorthBC.Location = New System.Drawing.Point(170, 140)
        Me.numNorthBC.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.numNorthBC.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.numNorthBC.Name = "numNorthBC"
        Me.numNorthBC.Size = New System.Drawing.Size(110, 20)
        Me.numNorthBC.TabIndex = 7
        Me.numNorthBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSouthBC
        '
        Me.lblSouthBC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSouthBC.Location = New System.Drawing.Point(300, 142)
        Me.lblSouthBC.Name = "lblSouthBC"
        Me.lblSouthBC.Size = New System.Drawing.Size(160, 20)
        Me.lblSouthBC.TabIndex = 8
        Me.lblSouthBC.Text = "South Bounding Coordinate"
        '
        'numSouthBC
        '
        Me.numSouthBC.DecimalPlaces = 5
        Me.numSouthBC.Location = New System.Drawing.Point(470, 140)
        Me.numSouthBC.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.numSouthBC.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.numSouthBC.Name = "numSouthBC"
        Me.numSouthBC.Size = New System.Drawing.Size(110, 20)
        Me.numSouthBC.TabIndex = 9
        Me.numSouthBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAltMin
        '
        Me.lblAltMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltMin.Location = New System.Drawing.Point(12, 182)
        Me.lblAltMin.Name = "lblAltMin"
        Me.lblAltMin.Size = New System.Drawing.Size(158, 20)
        Me.lblAltMin.TabIndex = 10
        Me.lblAltMin.Text = "Altitude Minimum"
        '
        'numAltMin
        '
        Me.numAltMin.DecimalPlaces = 2
        Me.numAltMin.Location = New System.Drawing.Point(170, 180)
        Me.numAltMin.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numAltMin.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.numAltMin.Name = "numAltMin"
        Me.numAltMin.Size = New System.Drawing.Size(110, 20)
        Me.numAltMin.TabIndex = 11
        Me.numAltMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAltMax
        '
        Me.lblAltMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltMax.Location = New System.Drawing.Point(300, 182)
        Me.lblAltMax.Name = "lblAltMax"
        Me.lblAltMax.Size = New System.Drawing.Size(160, 20)
        Me.lblAltMax.TabIndex = 12
        Me.lblAltMax.Text = "Altitude Maximum"
        '
        'numAltMax
        '
        Me.numAltMax.DecimalPlaces = 2
        Me.numAltMax.Location = New System.Drawing.Point(470, 180)
        Me.numAltMax.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numAltMax.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.numAltMax.Name = "numAltMax"
        Me.numAltMax.Size = New System.Drawing.Size(110, 20)
        Me.numAltMax.TabIndex = 13
        Me.numAltMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAltUnits
        '
        Me.lblAltUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltUnits.Location = New System.Drawing.Point(12, 212)
        Me.lblAltUnits.Name = "lblAltUnits"
        Me.lblAltUnits.Size = New System.Drawing.Size(158, 20)
        Me.lblAltUnits.TabIndex = 14
        Me.lblAltUnits.Text = "Altitude Distance Units"
        '
        'cboxIDaltDistU
        '
        Me.cboxIDaltDistU.Items.AddRange(New Object() {"meters", "feet"})
        Me.cboxIDaltDistU.Location = New System.Drawing.Point(170, 210)
        Me.cboxIDaltDistU.Name = "cboxIDaltDistU"
        Me.cboxIDaltDistU.Size = New System.Drawing.Size(136, 21)
        Me.cboxIDaltDistU.TabIndex = 15
        '
        'lblGPoly
        '
        Me.lblGPoly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGPoly.Location = New System.Drawing.Point(12, 252)
        Me.lblGPoly.Name = "lblGPoly"
        Me.lblGPoly.Size = New System.Drawing.Size(158, 20)
        Me.lblGPoly.TabIndex = 16
        Me.lblGPoly.Text = "Data Set G-Polygons"
        '
        'lboxGPoly
        '
        Me.lboxGPoly.Location = New System.Drawing.Point(170, 250)
        Me.lboxGPoly.Name = "lboxGPoly"
        Me.lboxGPoly.Size = New System.Drawing.Size(420, 95)
        Me.lboxGPoly.TabIndex = 17
        '
        'btnAddGPoly
        '
        Me.btnAddGPoly.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddGPoly.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddGPoly.Location = New System.Drawing.Point(596, 250)
        Me.btnAddGPoly.Name = "btnAddGPoly"
        Me.btnAddGPoly.Size = New System.Drawing.Size(75, 23)
        Me.btnAddGPoly.TabIndex = 18
        Me.btnAddGPoly.Text = "Add"
        '
        'btnEditGPoly
        '
        Me.btnEditGPoly.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditGPoly.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditGPoly.Location = New System.Drawing.Point(596, 279)
        Me.btnEditGPoly.Name = "btnEditGPoly"
        Me.btnEditGPoly.Size = New System.Drawing.Size(75, 23)
        Me.btnEditGPoly.TabIndex = 19
        Me.btnEditGPoly.Text = "Edit"
        '
        'btnDelGPoly
        '
        Me.btnDelGPoly.Enabled = False
        Me.btnDelGPoly.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelGPoly.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelGPoly.Location = New System.Drawing.Point(596, 308)
        Me.btnDelGPoly.Name = "btnDelGPoly"
        Me.btnDelGPoly.Size = New System.Drawing.Size(75, 23)
        Me.btnDelGPoly.TabIndex = 20
        Me.btnDelGPoly.Text = "Delete"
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
        Me.button_example.TabIndex = 21
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmTabSpatialDomain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.btnDelGPoly)
        Me.Controls.Add(Me.btnEditGPoly)
        Me.Controls.Add(Me.btnAddGPoly)
        Me.Controls.Add(Me.lboxGPoly)
        Me.Controls.Add(Me.lblGPoly)
        Me.Controls.Add(Me.cboxIDaltDistU)
        Me.Controls.Add(Me.lblAltUnits)
        Me.Controls.Add(Me.numAltMax)
        Me.Controls.Add(Me.lblAltMax)
        Me.Controls.Add(Me.numAltMin)
        Me.Controls.Add(Me.lblAltMin)
        Me.Controls.Add(Me.numSouthBC)
        Me.Controls.Add(Me.lblSouthBC)
        Me.Controls.Add(Me.numNorthBC)
        Me.Controls.Add(Me.lblNorthBC)
        Me.Controls.Add(Me.numEastBC)
        Me.Controls.Add(Me.lblEastBC)
        Me.Controls.Add(Me.numWestBC)
        Me.Controls.Add(Me.lblWestBC)
        Me.Controls.Add(Me.txtGeoExt)
        Me.Controls.Add(Me.lblGeoExt)
        Me.Name = "frmTabSpatialDomain"
        Me.Text = "Spatial Domain"
        CType(Me.numWestBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEastBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNorthBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSouthBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAltMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAltMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblGeoExt As System.Windows.Forms.Label
    Friend WithEvents txtGeoExt As System.Windows.Forms.TextBox
    Friend WithEvents lblWestBC As System.Windows.Forms.Label
    Friend WithEvents numWestBC As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEastBC As System.Windows.Forms.Label
    Friend WithEvents numEastBC As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblNorthBC As System.Windows.Forms.Label
    Friend WithEvents numNorthBC As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSouthBC As System.Windows.Forms.Label
    Friend WithEvents numSouthBC As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAltMin As System.Windows.Forms.Label
    Friend WithEvents numAltMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAltMax As System.Windows.Forms.Label
    Friend WithEvents numAltMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAltUnits As System.Windows.Forms.Label
    Friend WithEvents cboxIDaltDistU As System.Windows.Forms.ComboBox
    Friend WithEvents lblGPoly As System.Windows.Forms.Label
    Friend WithEvents lboxGPoly As System.Windows.Forms.ListBox
    Friend WithEvents btnAddGPoly As System.Windows.Forms.Button
    Friend WithEvents btnEditGPoly As System.Windows.Forms.Button
    Friend WithEvents btnDelGPoly As System.Windows.Forms.Button
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
