<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabRasterInformation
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
        Me.components = New System.ComponentModel.Container
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.cboxRasType = New System.Windows.Forms.ComboBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.numRasCol = New System.Windows.Forms.NumericUpDown
        Me.numRasRow = New System.Windows.Forms.NumericUpDown
        Me.numRasVert = New System.Windows.Forms.NumericUpDown
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.lblRaster = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.numRasCol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRasRow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRasVert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.cboxRasType)
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Controls.Add(Me.Label73)
        Me.Panel10.Location = New System.Drawing.Point(12, 49)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(400, 242)
        Me.Panel10.TabIndex = 4
        Me.Panel10.Visible = False
        '
        'cboxRasType
        '
        Me.cboxRasType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRasType.Items.AddRange(New Object() {"", "Point", "Pixel", "Grid Cell", "Voxel"})
        Me.cboxRasType.Location = New System.Drawing.Point(136, 16)
        Me.cboxRasType.Name = "cboxRasType"
        Me.cboxRasType.Size = New System.Drawing.Size(121, 21)
        Me.cboxRasType.TabIndex = 1
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.numRasCol)
        Me.Panel11.Controls.Add(Me.numRasRow)
        Me.Panel11.Controls.Add(Me.numRasVert)
        Me.Panel11.Controls.Add(Me.Label77)
        Me.Panel11.Controls.Add(Me.Label76)
        Me.Panel11.Controls.Add(Me.Label75)
        Me.Panel11.Controls.Add(Me.Label74)
        Me.Panel11.Location = New System.Drawing.Point(16, 56)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(288, 165)
        Me.Panel11.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Panel11, "Only counts > 0 will be included in the metadata document." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The counter will format the input va" & _
                "lue if you press Enter while the cursor is in the counter.")
        '
        'numRasCol
        '
        Me.numRasCol.Location = New System.Drawing.Point(96, 78)
        Me.numRasCol.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRasCol.Name = "numRasCol"
        Me.numRasCol.Size = New System.Drawing.Size(120, 20)
        Me.numRasCol.TabIndex = 3
        Me.numRasCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numRasCol.ThousandsSeparator = True
        '
        'numRasRow
        '
        Me.numRasRow.Location = New System.Drawing.Point(96, 40)
        Me.numRasRow.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRasRow.Name = "numRasRow"
        Me.numRasRow.Size = New System.Drawing.Size(120, 20)
        Me.numRasRow.TabIndex = 2
        Me.numRasRow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numRasRow.ThousandsSeparator = True
        '
        'numRasVert
        '
        Me.numRasVert.Location = New System.Drawing.Point(96, 118)
        Me.numRasVert.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRasVert.Name = "numRasVert"
        Me.numRasVert.Size = New System.Drawing.Size(120, 20)
        Me.numRasVert.TabIndex = 4
        Me.numRasVert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numRasVert.ThousandsSeparator = True
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(8, 120)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(80, 23)
        Me.Label77.TabIndex = 9
        Me.Label77.Text = "Vertical Count"
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(8, 80)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(88, 23)
        Me.Label76.TabIndex = 8
        Me.Label76.Text = "Column Count"
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(8, 40)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(72, 23)
        Me.Label75.TabIndex = 7
        Me.Label75.Text = "Row Count"
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(93, 8)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(100, 23)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "Counts (optional)"
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(16, 16)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(120, 23)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "Raster Object Type"
        '
        'lblRaster
        '
        Me.lblRaster.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRaster.Location = New System.Drawing.Point(212, 9)
        Me.lblRaster.Name = "lblRaster"
        Me.lblRaster.Size = New System.Drawing.Size(296, 40)
        Me.lblRaster.TabIndex = 3
        Me.lblRaster.Text = "Not Applicable Unless ""Raster"" Chosen as Direct Spatial Reference Method"
        Me.lblRaster.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(558, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 22
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'frmTabRasterInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(680, 515)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.lblRaster)
        Me.Name = "frmTabRasterInformation"
        Me.Text = "Raster Information"
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.numRasCol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRasRow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRasVert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents cboxRasType As System.Windows.Forms.ComboBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents numRasCol As System.Windows.Forms.NumericUpDown
    Friend WithEvents numRasRow As System.Windows.Forms.NumericUpDown
    Friend WithEvents numRasVert As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents lblRaster As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
