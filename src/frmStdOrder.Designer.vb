Partial Class frmStdOrder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean component list
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoAnalog As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDigital As System.Windows.Forms.RadioButton
    Friend WithEvents pnlAnalog As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAnalog As System.Windows.Forms.TextBox
    Friend WithEvents pnlDigital As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lboxDigital As System.Windows.Forms.ListBox
    Friend WithEvents btnAddDigital As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnEditDigital As System.Windows.Forms.Button
    Friend WithEvents btnDelDigital As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFees As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTurnaround As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtOrder As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStdOrder))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rdoDigital = New System.Windows.Forms.RadioButton
        Me.rdoAnalog = New System.Windows.Forms.RadioButton
        Me.pnlAnalog = New System.Windows.Forms.Panel
        Me.txtAnalog = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlDigital = New System.Windows.Forms.Panel
        Me.btnDelDigital = New System.Windows.Forms.Button
        Me.btnEditDigital = New System.Windows.Forms.Button
        Me.btnAddDigital = New System.Windows.Forms.Button
        Me.lboxDigital = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtFees = New System.Windows.Forms.TextBox
        Me.txtTurnaround = New System.Windows.Forms.TextBox
        Me.txtOrder = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.button_example = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.pnlAnalog.SuspendLayout()
        Me.pnlDigital.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Format"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdoDigital)
        Me.Panel1.Controls.Add(Me.rdoAnalog)
        Me.Panel1.Location = New System.Drawing.Point(64, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(168, 40)
        Me.Panel1.TabIndex = 1
        Me.Panel1.TabStop = True
        '
        'rdoDigital
        '
        Me.rdoDigital.Location = New System.Drawing.Point(96, 8)
        Me.rdoDigital.Name = "rdoDigital"
        Me.rdoDigital.Size = New System.Drawing.Size(64, 24)
        Me.rdoDigital.TabIndex = 1
        Me.rdoDigital.TabStop = True
        Me.rdoDigital.Text = "Digital"
        '
        'rdoAnalog
        '
        Me.rdoAnalog.Location = New System.Drawing.Point(8, 8)
        Me.rdoAnalog.Name = "rdoAnalog"
        Me.rdoAnalog.Size = New System.Drawing.Size(80, 24)
        Me.rdoAnalog.TabIndex = 0
        Me.rdoAnalog.TabStop = True
        Me.rdoAnalog.Text = "Non-digital"
        '
        'pnlAnalog
        '
        Me.pnlAnalog.Controls.Add(Me.txtAnalog)
        Me.pnlAnalog.Controls.Add(Me.Label2)
        Me.pnlAnalog.Location = New System.Drawing.Point(309, 64)
        Me.pnlAnalog.Name = "pnlAnalog"
        Me.pnlAnalog.Size = New System.Drawing.Size(378, 138)
        Me.pnlAnalog.TabIndex = 2
        '
        'txtAnalog
        '
        Me.txtAnalog.AcceptsReturn = True
        Me.txtAnalog.Location = New System.Drawing.Point(8, 24)
        Me.txtAnalog.Multiline = True
        Me.txtAnalog.Name = "txtAnalog"
        Me.txtAnalog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAnalog.Size = New System.Drawing.Size(360, 100)
        Me.txtAnalog.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtAnalog, "Options for obtaining data set on non-coomputer-compatible media")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Non-digital Form"
        '
        'pnlDigital
        '
        Me.pnlDigital.Controls.Add(Me.btnDelDigital)
        Me.pnlDigital.Controls.Add(Me.btnEditDigital)
        Me.pnlDigital.Controls.Add(Me.btnAddDigital)
        Me.pnlDigital.Controls.Add(Me.lboxDigital)
        Me.pnlDigital.Controls.Add(Me.Label3)
        Me.pnlDigital.Location = New System.Drawing.Point(8, 64)
        Me.pnlDigital.Name = "pnlDigital"
        Me.pnlDigital.Size = New System.Drawing.Size(295, 105)
        Me.pnlDigital.TabIndex = 3
        '
        'btnDelDigital
        '
        Me.btnDelDigital.Enabled = False
        Me.btnDelDigital.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelDigital.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelDigital.Location = New System.Drawing.Point(206, 69)
        Me.btnDelDigital.Name = "btnDelDigital"
        Me.btnDelDigital.Size = New System.Drawing.Size(75, 23)
        Me.btnDelDigital.TabIndex = 4
        Me.btnDelDigital.Text = "Delete"
        '
        'btnEditDigital
        '
        Me.btnEditDigital.Enabled = False
        Me.btnEditDigital.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditDigital.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditDigital.Location = New System.Drawing.Point(125, 69)
        Me.btnEditDigital.Name = "btnEditDigital"
        Me.btnEditDigital.Size = New System.Drawing.Size(75, 23)
        Me.btnEditDigital.TabIndex = 3
        Me.btnEditDigital.Text = "Edit"
        '
        'btnAddDigital
        '
        Me.btnAddDigital.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddDigital.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddDigital.Location = New System.Drawing.Point(44, 69)
        Me.btnAddDigital.Name = "btnAddDigital"
        Me.btnAddDigital.Size = New System.Drawing.Size(75, 23)
        Me.btnAddDigital.TabIndex = 2
        Me.btnAddDigital.Text = "Add"
        '
        'lboxDigital
        '
        Me.lboxDigital.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxDigital.Location = New System.Drawing.Point(11, 24)
        Me.lboxDigital.Name = "lboxDigital"
        Me.lboxDigital.Size = New System.Drawing.Size(270, 39)
        Me.lboxDigital.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lboxDigital, "options for obtaining data set on computer-compatible media")
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Digital Form"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'txtFees
        '
        Me.txtFees.Location = New System.Drawing.Point(173, 208)
        Me.txtFees.Multiline = True
        Me.txtFees.Name = "txtFees"
        Me.txtFees.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFees.Size = New System.Drawing.Size(450, 50)
        Me.txtFees.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtFees, "fees and terms for retrieving the data set")
        '
        'txtTurnaround
        '
        Me.txtTurnaround.Location = New System.Drawing.Point(173, 264)
        Me.txtTurnaround.Multiline = True
        Me.txtTurnaround.Name = "txtTurnaround"
        Me.txtTurnaround.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTurnaround.Size = New System.Drawing.Size(450, 50)
        Me.txtTurnaround.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtTurnaround, "fees and terms for retrieving the data set")
        '
        'txtOrder
        '
        Me.txtOrder.Location = New System.Drawing.Point(173, 320)
        Me.txtOrder.Multiline = True
        Me.txtOrder.Name = "txtOrder"
        Me.txtOrder.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOrder.Size = New System.Drawing.Size(450, 50)
        Me.txtOrder.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtOrder, "General instructions  and advice about the data set by the distributor")
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 211)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Fees"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 267)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 24)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Turnaround (optional)"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 323)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(176, 24)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Ordering Instructions (optional)"
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(467, 376)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(548, 376)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(577, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 21
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmStdOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(699, 407)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtOrder)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtTurnaround)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtFees)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pnlDigital)
        Me.Controls.Add(Me.pnlAnalog)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStdOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Standard Order Process"
        Me.Panel1.ResumeLayout(False)
        Me.pnlAnalog.ResumeLayout(False)
        Me.pnlAnalog.PerformLayout()
        Me.pnlDigital.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
