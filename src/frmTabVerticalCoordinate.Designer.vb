<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabVerticalCoordinate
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
        Me.pnlDepth = New System.Windows.Forms.Panel
        Me.cboxDepthEncode = New System.Windows.Forms.ComboBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.cboxDepthUnits = New System.Windows.Forms.ComboBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.btnClrDepthRes = New System.Windows.Forms.Button
        Me.btnAddDepth = New System.Windows.Forms.Button
        Me.numDepthRes = New System.Windows.Forms.NumericUpDown
        Me.txtDepthRes = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.cboxDepthDatum = New System.Windows.Forms.ComboBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.pnlAltitude = New System.Windows.Forms.Panel
        Me.cboxAltEncode = New System.Windows.Forms.ComboBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.cboxAltUnits = New System.Windows.Forms.ComboBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.btnClearAltRes = New System.Windows.Forms.Button
        Me.btnAddAltRes = New System.Windows.Forms.Button
        Me.numAltRes = New System.Windows.Forms.NumericUpDown
        Me.txtAltRes = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.cboxAltDatum = New System.Windows.Forms.ComboBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.pnlDepth.SuspendLayout()
        CType(Me.numDepthRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAltitude.SuspendLayout()
        CType(Me.numAltRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDepth
        '
        Me.pnlDepth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDepth.Controls.Add(Me.cboxDepthEncode)
        Me.pnlDepth.Controls.Add(Me.Label112)
        Me.pnlDepth.Controls.Add(Me.cboxDepthUnits)
        Me.pnlDepth.Controls.Add(Me.Label113)
        Me.pnlDepth.Controls.Add(Me.btnClrDepthRes)
        Me.pnlDepth.Controls.Add(Me.btnAddDepth)
        Me.pnlDepth.Controls.Add(Me.numDepthRes)
        Me.pnlDepth.Controls.Add(Me.txtDepthRes)
        Me.pnlDepth.Controls.Add(Me.Label114)
        Me.pnlDepth.Controls.Add(Me.cboxDepthDatum)
        Me.pnlDepth.Controls.Add(Me.Label108)
        Me.pnlDepth.Controls.Add(Me.Label106)
        Me.pnlDepth.Location = New System.Drawing.Point(11, 271)
        Me.pnlDepth.Name = "pnlDepth"
        Me.pnlDepth.Size = New System.Drawing.Size(517, 284)
        Me.pnlDepth.TabIndex = 3
        '
        'cboxDepthEncode
        '
        Me.cboxDepthEncode.Items.AddRange(New Object() {"Explicit depth coordinate included with horizontal coordinates", "Implicit coordinate", "Attribute values"})
        Me.cboxDepthEncode.Location = New System.Drawing.Point(174, 246)
        Me.cboxDepthEncode.Name = "cboxDepthEncode"
        Me.cboxDepthEncode.Size = New System.Drawing.Size(320, 21)
        Me.cboxDepthEncode.TabIndex = 20
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(10, 249)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(152, 24)
        Me.Label112.TabIndex = 19
        Me.Label112.Text = "Depth Encoding Method"
        '
        'cboxDepthUnits
        '
        Me.cboxDepthUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxDepthUnits.Items.AddRange(New Object() {"meters", "feet"})
        Me.cboxDepthUnits.Location = New System.Drawing.Point(174, 219)
        Me.cboxDepthUnits.Name = "cboxDepthUnits"
        Me.cboxDepthUnits.Size = New System.Drawing.Size(136, 21)
        Me.cboxDepthUnits.TabIndex = 18
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(10, 222)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(128, 24)
        Me.Label113.TabIndex = 17
        Me.Label113.Text = "Depth Distance Units"
        '
        'btnClrDepthRes
        '
        Me.btnClrDepthRes.Location = New System.Drawing.Point(412, 190)
        Me.btnClrDepthRes.Name = "btnClrDepthRes"
        Me.btnClrDepthRes.Size = New System.Drawing.Size(75, 23)
        Me.btnClrDepthRes.TabIndex = 16
        Me.btnClrDepthRes.Text = "Clear the list"
        '
        'btnAddDepth
        '
        Me.btnAddDepth.Location = New System.Drawing.Point(276, 64)
        Me.btnAddDepth.Name = "btnAddDepth"
        Me.btnAddDepth.Size = New System.Drawing.Size(75, 23)
        Me.btnAddDepth.TabIndex = 15
        Me.btnAddDepth.Text = "Add Value"
        '
        'numDepthRes
        '
        Me.numDepthRes.DecimalPlaces = 2
        Me.numDepthRes.Location = New System.Drawing.Point(174, 67)
        Me.numDepthRes.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numDepthRes.Name = "numDepthRes"
        Me.numDepthRes.Size = New System.Drawing.Size(96, 20)
        Me.numDepthRes.TabIndex = 14
        Me.numDepthRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDepthRes
        '
        Me.txtDepthRes.AcceptsReturn = True
        Me.txtDepthRes.Location = New System.Drawing.Point(174, 93)
        Me.txtDepthRes.Multiline = True
        Me.txtDepthRes.Name = "txtDepthRes"
        Me.txtDepthRes.ReadOnly = True
        Me.txtDepthRes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDepthRes.Size = New System.Drawing.Size(232, 120)
        Me.txtDepthRes.TabIndex = 13
        Me.txtDepthRes.TabStop = False
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(10, 69)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(128, 26)
        Me.Label114.TabIndex = 12
        Me.Label114.Text = "Depth Resolution"
        '
        'cboxDepthDatum
        '
        Me.cboxDepthDatum.Items.AddRange(New Object() {"Local surface", "Chart datum; datum for sounding reduction", "Lowest astronomical tide", "Highest astronomical tide", "Mean low water", "Mean high water", "Mean sea level", "Land survey datum", "Mean low water springs", "Mean high water springs", "Mean low water neap", "Mean high water neap", "Mean lower low water", "Mean lower low water springs", "Mean higher high water", "Mean higher low water", "Mean lower high water", "Spring tide", "Tropic lower low water", "Neap tide", "High water", "Higher high water", "Low water", "Low-water datum", "Lowest low water", "Lower low water", "Lowest normal low water", "Mean tide level", "Indian spring low water", "High-water full and charge", "Low-water full and charge", "Columbia River datum", "Gulf Coast low water datum", "Equatorial springs low water", "Approximate lowest astronomical tide", "No correction"})
        Me.cboxDepthDatum.Location = New System.Drawing.Point(174, 40)
        Me.cboxDepthDatum.Name = "cboxDepthDatum"
        Me.cboxDepthDatum.Size = New System.Drawing.Size(232, 21)
        Me.cboxDepthDatum.TabIndex = 4
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(10, 43)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(128, 21)
        Me.Label108.TabIndex = 3
        Me.Label108.Text = "Depth Datum Name"
        '
        'Label106
        '
        Me.Label106.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(0, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(513, 23)
        Me.Label106.TabIndex = 1
        Me.Label106.Text = "Depth System Definition"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlAltitude
        '
        Me.pnlAltitude.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAltitude.Controls.Add(Me.cboxAltEncode)
        Me.pnlAltitude.Controls.Add(Me.Label111)
        Me.pnlAltitude.Controls.Add(Me.cboxAltUnits)
        Me.pnlAltitude.Controls.Add(Me.Label110)
        Me.pnlAltitude.Controls.Add(Me.btnClearAltRes)
        Me.pnlAltitude.Controls.Add(Me.btnAddAltRes)
        Me.pnlAltitude.Controls.Add(Me.numAltRes)
        Me.pnlAltitude.Controls.Add(Me.txtAltRes)
        Me.pnlAltitude.Controls.Add(Me.Label109)
        Me.pnlAltitude.Controls.Add(Me.cboxAltDatum)
        Me.pnlAltitude.Controls.Add(Me.Label107)
        Me.pnlAltitude.Controls.Add(Me.Label105)
        Me.pnlAltitude.Location = New System.Drawing.Point(11, 12)
        Me.pnlAltitude.Name = "pnlAltitude"
        Me.pnlAltitude.Size = New System.Drawing.Size(517, 253)
        Me.pnlAltitude.TabIndex = 2
        '
        'cboxAltEncode
        '
        Me.cboxAltEncode.Items.AddRange(New Object() {"Explicit elevation coordinate included with horizontal coordinates", "Implicit coordinate", "Attribute values"})
        Me.cboxAltEncode.Location = New System.Drawing.Point(174, 217)
        Me.cboxAltEncode.Name = "cboxAltEncode"
        Me.cboxAltEncode.Size = New System.Drawing.Size(328, 21)
        Me.cboxAltEncode.TabIndex = 11
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(10, 220)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(160, 16)
        Me.Label111.TabIndex = 10
        Me.Label111.Text = "Altitude Encoding Method"
        '
        'cboxAltUnits
        '
        Me.cboxAltUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxAltUnits.Items.AddRange(New Object() {"meters", "feet"})
        Me.cboxAltUnits.Location = New System.Drawing.Point(174, 190)
        Me.cboxAltUnits.Name = "cboxAltUnits"
        Me.cboxAltUnits.Size = New System.Drawing.Size(136, 21)
        Me.cboxAltUnits.TabIndex = 9
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(10, 193)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(136, 24)
        Me.Label110.TabIndex = 8
        Me.Label110.Text = "Altitude Distance Units"
        '
        'btnClearAltRes
        '
        Me.btnClearAltRes.Location = New System.Drawing.Point(412, 161)
        Me.btnClearAltRes.Name = "btnClearAltRes"
        Me.btnClearAltRes.Size = New System.Drawing.Size(75, 23)
        Me.btnClearAltRes.TabIndex = 7
        Me.btnClearAltRes.Text = "Clear the list"
        '
        'btnAddAltRes
        '
        Me.btnAddAltRes.Location = New System.Drawing.Point(276, 64)
        Me.btnAddAltRes.Name = "btnAddAltRes"
        Me.btnAddAltRes.Size = New System.Drawing.Size(75, 23)
        Me.btnAddAltRes.TabIndex = 6
        Me.btnAddAltRes.Text = "Add Value"
        '
        'numAltRes
        '
        Me.numAltRes.DecimalPlaces = 2
        Me.numAltRes.Location = New System.Drawing.Point(174, 67)
        Me.numAltRes.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numAltRes.Name = "numAltRes"
        Me.numAltRes.Size = New System.Drawing.Size(96, 20)
        Me.numAltRes.TabIndex = 5
        Me.numAltRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAltRes
        '
        Me.txtAltRes.AcceptsReturn = True
        Me.txtAltRes.Location = New System.Drawing.Point(174, 93)
        Me.txtAltRes.Multiline = True
        Me.txtAltRes.Name = "txtAltRes"
        Me.txtAltRes.ReadOnly = True
        Me.txtAltRes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAltRes.Size = New System.Drawing.Size(232, 91)
        Me.txtAltRes.TabIndex = 4
        Me.txtAltRes.TabStop = False
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(10, 69)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(136, 21)
        Me.Label109.TabIndex = 3
        Me.Label109.Text = "Altitude Resolution"
        '
        'cboxAltDatum
        '
        Me.cboxAltDatum.Items.AddRange(New Object() {"National Geodetic Vertical Datum of 1929", "North American Vertical Datum of 1988"})
        Me.cboxAltDatum.Location = New System.Drawing.Point(174, 40)
        Me.cboxAltDatum.Name = "cboxAltDatum"
        Me.cboxAltDatum.Size = New System.Drawing.Size(232, 21)
        Me.cboxAltDatum.TabIndex = 2
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(10, 40)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(134, 21)
        Me.Label107.TabIndex = 1
        Me.Label107.Text = "Altitude Datum Name"
        '
        'Label105
        '
        Me.Label105.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(0, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(513, 23)
        Me.Label105.TabIndex = 0
        Me.Label105.Text = "Altitude System Definition"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'frmTabVerticalCoordinate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.pnlDepth)
        Me.Controls.Add(Me.pnlAltitude)
        Me.Name = "frmTabVerticalCoordinate"
        Me.Text = "Vertical Coordinate System Definition"
        Me.pnlDepth.ResumeLayout(False)
        Me.pnlDepth.PerformLayout()
        CType(Me.numDepthRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAltitude.ResumeLayout(False)
        Me.pnlAltitude.PerformLayout()
        CType(Me.numAltRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlDepth As System.Windows.Forms.Panel
    Friend WithEvents cboxDepthEncode As System.Windows.Forms.ComboBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents cboxDepthUnits As System.Windows.Forms.ComboBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents btnClrDepthRes As System.Windows.Forms.Button
    Friend WithEvents btnAddDepth As System.Windows.Forms.Button
    Friend WithEvents numDepthRes As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDepthRes As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents cboxDepthDatum As System.Windows.Forms.ComboBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents pnlAltitude As System.Windows.Forms.Panel
    Friend WithEvents cboxAltEncode As System.Windows.Forms.ComboBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents cboxAltUnits As System.Windows.Forms.ComboBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents btnClearAltRes As System.Windows.Forms.Button
    Friend WithEvents btnAddAltRes As System.Windows.Forms.Button
    Friend WithEvents numAltRes As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtAltRes As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents cboxAltDatum As System.Windows.Forms.ComboBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
