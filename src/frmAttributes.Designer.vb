Partial Class frmAttributes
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents combo_parentnode As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLabel As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDef As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtDefSource As System.Windows.Forms.TextBox
    Friend WithEvents btnDelDate As System.Windows.Forms.Button
    Friend WithEvents btnEditDate As System.Windows.Forms.Button
    Friend WithEvents btnAddDate As System.Windows.Forms.Button
    Friend WithEvents lboxDates As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents numAccuracy As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboxFreq As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtAccExplain As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAttributes))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.button_example = New System.Windows.Forms.Button
        Me.combo_parentnode = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.cboxFreq = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.numAccuracy = New System.Windows.Forms.NumericUpDown
        Me.txtAccExplain = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnDelDate = New System.Windows.Forms.Button
        Me.btnEditDate = New System.Windows.Forms.Button
        Me.btnAddDate = New System.Windows.Forms.Button
        Me.lboxDates = New System.Windows.Forms.ListBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDefSource = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDef = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLabel = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.numAccuracy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.button_example)
        Me.Panel1.Controls.Add(Me.combo_parentnode)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.cboxFreq)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.btnDelDate)
        Me.Panel1.Controls.Add(Me.btnEditDate)
        Me.Panel1.Controls.Add(Me.btnAddDate)
        Me.Panel1.Controls.Add(Me.lboxDates)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtDefSource)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtDef)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtLabel)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(574, 500)
        Me.Panel1.TabIndex = 0
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(452, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 29
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'combo_parentnode
        '
        Me.combo_parentnode.FormattingEnabled = True
        Me.combo_parentnode.Location = New System.Drawing.Point(167, 6)
        Me.combo_parentnode.Name = "combo_parentnode"
        Me.combo_parentnode.Size = New System.Drawing.Size(270, 21)
        Me.combo_parentnode.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 23)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Parent Node:"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(372, 470)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 26
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(291, 470)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 25
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboxFreq
        '
        Me.cboxFreq.Items.AddRange(New Object() {"Unknown", "As needed", "Irregular", "None planned"})
        Me.cboxFreq.Location = New System.Drawing.Point(167, 443)
        Me.cboxFreq.Name = "cboxFreq"
        Me.cboxFreq.Size = New System.Drawing.Size(270, 21)
        Me.cboxFreq.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.cboxFreq, "Frequency with which attribute values are added")
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 440)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(149, 34)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Attribute Measurement" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Frequency (optional)"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.numAccuracy)
        Me.Panel2.Controls.Add(Me.txtAccExplain)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(15, 295)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(434, 142)
        Me.Panel2.TabIndex = 22
        '
        'numAccuracy
        '
        Me.numAccuracy.DecimalPlaces = 3
        Me.numAccuracy.Location = New System.Drawing.Point(150, 30)
        Me.numAccuracy.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numAccuracy.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.numAccuracy.Name = "numAccuracy"
        Me.numAccuracy.Size = New System.Drawing.Size(150, 20)
        Me.numAccuracy.TabIndex = 12
        Me.numAccuracy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.numAccuracy, "Estimated accuracy of assignment of attribute values")
        '
        'txtAccExplain
        '
        Me.txtAccExplain.Location = New System.Drawing.Point(150, 55)
        Me.txtAccExplain.Multiline = True
        Me.txtAccExplain.Name = "txtAccExplain"
        Me.txtAccExplain.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAccExplain.Size = New System.Drawing.Size(270, 75)
        Me.txtAccExplain.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtAccExplain, "Definition of Accuracy measure and units; description of how derived")
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(216, 23)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Attribute Value Accuracy Explanation"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 23)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Attribute Value Accuracy"
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(430, 32)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Attribute Value Accuracy Information (optional)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnDelDate
        '
        Me.btnDelDate.Enabled = False
        Me.btnDelDate.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelDate.Location = New System.Drawing.Point(362, 266)
        Me.btnDelDate.Name = "btnDelDate"
        Me.btnDelDate.Size = New System.Drawing.Size(75, 23)
        Me.btnDelDate.TabIndex = 21
        Me.btnDelDate.Text = "Delete"
        '
        'btnEditDate
        '
        Me.btnEditDate.Enabled = False
        Me.btnEditDate.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditDate.Location = New System.Drawing.Point(281, 266)
        Me.btnEditDate.Name = "btnEditDate"
        Me.btnEditDate.Size = New System.Drawing.Size(75, 23)
        Me.btnEditDate.TabIndex = 20
        Me.btnEditDate.Text = "Edit"
        '
        'btnAddDate
        '
        Me.btnAddDate.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddDate.Location = New System.Drawing.Point(200, 266)
        Me.btnAddDate.Name = "btnAddDate"
        Me.btnAddDate.Size = New System.Drawing.Size(75, 23)
        Me.btnAddDate.TabIndex = 19
        Me.btnAddDate.Text = "Add"
        '
        'lboxDates
        '
        Me.lboxDates.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxDates.Location = New System.Drawing.Point(167, 221)
        Me.lboxDates.Name = "lboxDates"
        Me.lboxDates.Size = New System.Drawing.Size(270, 39)
        Me.lboxDates.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.lboxDates, "Dates for which the information is current")
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 218)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 42)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Dates for Attribute Values" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(optional)"
        '
        'txtDefSource
        '
        Me.txtDefSource.Location = New System.Drawing.Point(167, 140)
        Me.txtDefSource.Multiline = True
        Me.txtDefSource.Name = "txtDefSource"
        Me.txtDefSource.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDefSource.Size = New System.Drawing.Size(270, 75)
        Me.txtDefSource.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtDefSource, "Authority of the definition")
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 23)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Attribute Definition Source"
        '
        'txtDef
        '
        Me.txtDef.Location = New System.Drawing.Point(167, 59)
        Me.txtDef.Multiline = True
        Me.txtDef.Name = "txtDef"
        Me.txtDef.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDef.Size = New System.Drawing.Size(270, 75)
        Me.txtDef.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtDef, "Description of the attribute")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 23)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Attribute Definition"
        '
        'txtLabel
        '
        Me.txtLabel.Location = New System.Drawing.Point(167, 33)
        Me.txtLabel.Name = "txtLabel"
        Me.txtLabel.Size = New System.Drawing.Size(270, 20)
        Me.txtLabel.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtLabel, "Name of the attribute")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Attribute Label"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'frmAttributes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(577, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAttributes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attribute"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.numAccuracy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
