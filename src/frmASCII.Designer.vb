<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmASCII
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmASCII))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDelim = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtHeader = New System.Windows.Forms.TextBox
        Me.rdoDelASCII = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.numHeader = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.rdoRow = New System.Windows.Forms.RadioButton
        Me.rdoColumn = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rdoCaseNo = New System.Windows.Forms.RadioButton
        Me.rdoCaseYes = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtAuthentic = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboxQuote = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lboxField = New System.Windows.Forms.ListBox
        Me.btnDelField = New System.Windows.Forms.Button
        Me.btnEditField = New System.Windows.Forms.Button
        Me.btnAddField = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.button_example = New System.Windows.Forms.Button
        CType(Me.numHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Record Delimiter"
        '
        'txtDelim
        '
        Me.txtDelim.Location = New System.Drawing.Point(112, 10)
        Me.txtDelim.Name = "txtDelim"
        Me.txtDelim.Size = New System.Drawing.Size(48, 20)
        Me.txtDelim.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtDelim, "character indicating end of a record")
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'txtHeader
        '
        Me.txtHeader.AcceptsReturn = True
        Me.txtHeader.Location = New System.Drawing.Point(224, 66)
        Me.txtHeader.Multiline = True
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHeader.Size = New System.Drawing.Size(270, 75)
        Me.txtHeader.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtHeader, "describe content of header lines")
        '
        'rdoDelASCII
        '
        Me.rdoDelASCII.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoDelASCII.Location = New System.Drawing.Point(8, 8)
        Me.rdoDelASCII.Name = "rdoDelASCII"
        Me.rdoDelASCII.Size = New System.Drawing.Size(128, 24)
        Me.rdoDelASCII.TabIndex = 0
        Me.rdoDelASCII.Text = "Delete ASCII Info!"
        Me.ToolTip1.SetToolTip(Me.rdoDelASCII, "removes from metadata output")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Number of Header Lines"
        '
        'numHeader
        '
        Me.numHeader.Location = New System.Drawing.Point(160, 35)
        Me.numHeader.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numHeader.Name = "numHeader"
        Me.numHeader.Size = New System.Drawing.Size(72, 20)
        Me.numHeader.TabIndex = 3
        Me.numHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(216, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Description of Header Content (optional)"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Orientation"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.rdoRow)
        Me.Panel1.Controls.Add(Me.rdoColumn)
        Me.Panel1.Location = New System.Drawing.Point(112, 148)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(192, 88)
        Me.Panel1.TabIndex = 7
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(112, 8)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(72, 72)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "obs = rows, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "vars = columns" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "obs = columns, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "vars = rows"
        '
        'rdoRow
        '
        Me.rdoRow.Location = New System.Drawing.Point(8, 40)
        Me.rdoRow.Name = "rdoRow"
        Me.rdoRow.Size = New System.Drawing.Size(104, 24)
        Me.rdoRow.TabIndex = 1
        Me.rdoRow.Text = "Row Major"
        '
        'rdoColumn
        '
        Me.rdoColumn.Checked = True
        Me.rdoColumn.Location = New System.Drawing.Point(8, 8)
        Me.rdoColumn.Name = "rdoColumn"
        Me.rdoColumn.Size = New System.Drawing.Size(104, 24)
        Me.rdoColumn.TabIndex = 0
        Me.rdoColumn.TabStop = True
        Me.rdoColumn.Text = "Column Major"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 440)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Case Sensitive"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rdoCaseNo)
        Me.Panel2.Controls.Add(Me.rdoCaseYes)
        Me.Panel2.Location = New System.Drawing.Point(112, 432)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(120, 40)
        Me.Panel2.TabIndex = 15
        '
        'rdoCaseNo
        '
        Me.rdoCaseNo.Checked = True
        Me.rdoCaseNo.Location = New System.Drawing.Point(64, 8)
        Me.rdoCaseNo.Name = "rdoCaseNo"
        Me.rdoCaseNo.Size = New System.Drawing.Size(48, 24)
        Me.rdoCaseNo.TabIndex = 1
        Me.rdoCaseNo.TabStop = True
        Me.rdoCaseNo.Text = "No"
        '
        'rdoCaseYes
        '
        Me.rdoCaseYes.Location = New System.Drawing.Point(8, 8)
        Me.rdoCaseYes.Name = "rdoCaseYes"
        Me.rdoCaseYes.Size = New System.Drawing.Size(48, 24)
        Me.rdoCaseYes.TabIndex = 0
        Me.rdoCaseYes.Text = "Yes"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 313)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Authentication"
        '
        'txtAuthentic
        '
        Me.txtAuthentic.Location = New System.Drawing.Point(112, 310)
        Me.txtAuthentic.Multiline = True
        Me.txtAuthentic.Name = "txtAuthentic"
        Me.txtAuthentic.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAuthentic.Size = New System.Drawing.Size(270, 75)
        Me.txtAuthentic.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtAuthentic, resources.GetString("txtAuthentic.ToolTip"))
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 408)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 23)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Quote character"
        '
        'cboxQuote
        '
        Me.cboxQuote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboxQuote.Items.AddRange(New Object() {"""", "'", "`"})
        Me.cboxQuote.Location = New System.Drawing.Point(112, 403)
        Me.cboxQuote.Name = "cboxQuote"
        Me.cboxQuote.Size = New System.Drawing.Size(64, 23)
        Me.cboxQuote.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 239)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 23)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Data Field"
        '
        'lboxField
        '
        Me.lboxField.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxField.Location = New System.Drawing.Point(112, 239)
        Me.lboxField.Name = "lboxField"
        Me.lboxField.Size = New System.Drawing.Size(270, 39)
        Me.lboxField.TabIndex = 9
        '
        'btnDelField
        '
        Me.btnDelField.Enabled = False
        Me.btnDelField.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelField.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelField.Location = New System.Drawing.Point(307, 284)
        Me.btnDelField.Name = "btnDelField"
        Me.btnDelField.Size = New System.Drawing.Size(75, 23)
        Me.btnDelField.TabIndex = 12
        Me.btnDelField.Text = "Delete"
        '
        'btnEditField
        '
        Me.btnEditField.Enabled = False
        Me.btnEditField.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditField.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditField.Location = New System.Drawing.Point(226, 284)
        Me.btnEditField.Name = "btnEditField"
        Me.btnEditField.Size = New System.Drawing.Size(75, 23)
        Me.btnEditField.TabIndex = 11
        Me.btnEditField.Text = "Edit"
        '
        'btnAddField
        '
        Me.btnAddField.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddField.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddField.Location = New System.Drawing.Point(145, 284)
        Me.btnAddField.Name = "btnAddField"
        Me.btnAddField.Size = New System.Drawing.Size(75, 23)
        Me.btnAddField.TabIndex = 10
        Me.btnAddField.Text = "Add"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(521, 451)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(440, 451)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 17
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdoDelASCII)
        Me.Panel3.Location = New System.Drawing.Point(274, 434)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(144, 40)
        Me.Panel3.TabIndex = 16
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(486, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 21
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmASCII
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(608, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnDelField)
        Me.Controls.Add(Me.btnEditField)
        Me.Controls.Add(Me.btnAddField)
        Me.Controls.Add(Me.lboxField)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboxQuote)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtAuthentic)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtHeader)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.numHeader)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDelim)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmASCII"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ASCII File Structure"
        CType(Me.numHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDelim As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numHeader As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtHeader As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoColumn As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRow As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdoCaseYes As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCaseNo As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAuthentic As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboxQuote As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lboxField As System.Windows.Forms.ListBox
    Friend WithEvents btnDelField As System.Windows.Forms.Button
    Friend WithEvents btnEditField As System.Windows.Forms.Button
    Friend WithEvents btnAddField As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdoDelASCII As System.Windows.Forms.RadioButton
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
