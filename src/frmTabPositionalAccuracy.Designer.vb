<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabPositionalAccuracy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabPositionalAccuracy))
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.btnDelVPosAcc = New System.Windows.Forms.Button
        Me.btnEditVPosAcc = New System.Windows.Forms.Button
        Me.btnAddVPosAcc = New System.Windows.Forms.Button
        Me.lboxVPosAcc = New System.Windows.Forms.ListBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.txtVertAccRpt = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.btnDelHPosAcc = New System.Windows.Forms.Button
        Me.btnEditHPosAcc = New System.Windows.Forms.Button
        Me.btnAddHPosAcc = New System.Windows.Forms.Button
        Me.lboxHPosAcc = New System.Windows.Forms.ListBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.txtHorAccRpt = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.btnDelVPosAcc)
        Me.Panel18.Controls.Add(Me.btnEditVPosAcc)
        Me.Panel18.Controls.Add(Me.btnAddVPosAcc)
        Me.Panel18.Controls.Add(Me.lboxVPosAcc)
        Me.Panel18.Controls.Add(Me.Label89)
        Me.Panel18.Controls.Add(Me.txtVertAccRpt)
        Me.Panel18.Controls.Add(Me.Label90)
        Me.Panel18.Controls.Add(Me.Label91)
        Me.Panel18.Location = New System.Drawing.Point(3, 305)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(485, 294)
        Me.Panel18.TabIndex = 3
        '
        'btnDelVPosAcc
        '
        Me.btnDelVPosAcc.Enabled = False
        Me.btnDelVPosAcc.Image = Global.MetaDoc.My.Resources.Resources.file_del_16x16
        Me.btnDelVPosAcc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelVPosAcc.Location = New System.Drawing.Point(301, 255)
        Me.btnDelVPosAcc.Name = "btnDelVPosAcc"
        Me.btnDelVPosAcc.Size = New System.Drawing.Size(75, 23)
        Me.btnDelVPosAcc.TabIndex = 8
        Me.btnDelVPosAcc.Text = "Delete"
        '
        'btnEditVPosAcc
        '
        Me.btnEditVPosAcc.Enabled = False
        Me.btnEditVPosAcc.Image = CType(resources.GetObject("btnEditVPosAcc.Image"), System.Drawing.Image)
        Me.btnEditVPosAcc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditVPosAcc.Location = New System.Drawing.Point(220, 255)
        Me.btnEditVPosAcc.Name = "btnEditVPosAcc"
        Me.btnEditVPosAcc.Size = New System.Drawing.Size(75, 23)
        Me.btnEditVPosAcc.TabIndex = 7
        Me.btnEditVPosAcc.Text = "Edit"
        '
        'btnAddVPosAcc
        '
        Me.btnAddVPosAcc.Image = CType(resources.GetObject("btnAddVPosAcc.Image"), System.Drawing.Image)
        Me.btnAddVPosAcc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddVPosAcc.Location = New System.Drawing.Point(139, 255)
        Me.btnAddVPosAcc.Name = "btnAddVPosAcc"
        Me.btnAddVPosAcc.Size = New System.Drawing.Size(75, 23)
        Me.btnAddVPosAcc.TabIndex = 6
        Me.btnAddVPosAcc.Text = "Add"
        '
        'lboxVPosAcc
        '
        Me.lboxVPosAcc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxVPosAcc.Location = New System.Drawing.Point(16, 158)
        Me.lboxVPosAcc.Name = "lboxVPosAcc"
        Me.lboxVPosAcc.Size = New System.Drawing.Size(360, 91)
        Me.lboxVPosAcc.TabIndex = 5
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(13, 143)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(346, 21)
        Me.Label89.TabIndex = 4
        Me.Label89.Text = "Quantitative Vertical Positional Accuracy Assessment (optional)"
        '
        'txtVertAccRpt
        '
        Me.txtVertAccRpt.Location = New System.Drawing.Point(16, 40)
        Me.txtVertAccRpt.Multiline = True
        Me.txtVertAccRpt.Name = "txtVertAccRpt"
        Me.txtVertAccRpt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtVertAccRpt.Size = New System.Drawing.Size(450, 100)
        Me.txtVertAccRpt.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtVertAccRpt, "Explanation of the accuracy of the vertical coordinate measurements and a descript" & _
                "ion of the tests used.")
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(13, 23)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(216, 16)
        Me.Label90.TabIndex = 1
        Me.Label90.Text = "Vertical Positional Accuracy Report"
        '
        'Label91
        '
        Me.Label91.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(0, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(481, 23)
        Me.Label91.TabIndex = 0
        Me.Label91.Text = "Vertical Positional Accuracy"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.btnDelHPosAcc)
        Me.Panel17.Controls.Add(Me.btnEditHPosAcc)
        Me.Panel17.Controls.Add(Me.btnAddHPosAcc)
        Me.Panel17.Controls.Add(Me.lboxHPosAcc)
        Me.Panel17.Controls.Add(Me.Label88)
        Me.Panel17.Controls.Add(Me.txtHorAccRpt)
        Me.Panel17.Controls.Add(Me.Label87)
        Me.Panel17.Controls.Add(Me.Label86)
        Me.Panel17.Location = New System.Drawing.Point(3, 2)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(485, 297)
        Me.Panel17.TabIndex = 2
        '
        'btnDelHPosAcc
        '
        Me.btnDelHPosAcc.Enabled = False
        Me.btnDelHPosAcc.Image = Global.MetaDoc.My.Resources.Resources.file_del_16x16
        Me.btnDelHPosAcc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelHPosAcc.Location = New System.Drawing.Point(301, 260)
        Me.btnDelHPosAcc.Name = "btnDelHPosAcc"
        Me.btnDelHPosAcc.Size = New System.Drawing.Size(75, 23)
        Me.btnDelHPosAcc.TabIndex = 8
        Me.btnDelHPosAcc.Text = "Delete"
        '
        'btnEditHPosAcc
        '
        Me.btnEditHPosAcc.Enabled = False
        Me.btnEditHPosAcc.Image = CType(resources.GetObject("btnEditHPosAcc.Image"), System.Drawing.Image)
        Me.btnEditHPosAcc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditHPosAcc.Location = New System.Drawing.Point(220, 260)
        Me.btnEditHPosAcc.Name = "btnEditHPosAcc"
        Me.btnEditHPosAcc.Size = New System.Drawing.Size(75, 23)
        Me.btnEditHPosAcc.TabIndex = 7
        Me.btnEditHPosAcc.Text = "Edit"
        '
        'btnAddHPosAcc
        '
        Me.btnAddHPosAcc.Image = CType(resources.GetObject("btnAddHPosAcc.Image"), System.Drawing.Image)
        Me.btnAddHPosAcc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddHPosAcc.Location = New System.Drawing.Point(139, 260)
        Me.btnAddHPosAcc.Name = "btnAddHPosAcc"
        Me.btnAddHPosAcc.Size = New System.Drawing.Size(75, 23)
        Me.btnAddHPosAcc.TabIndex = 6
        Me.btnAddHPosAcc.Text = "Add"
        '
        'lboxHPosAcc
        '
        Me.lboxHPosAcc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxHPosAcc.Location = New System.Drawing.Point(16, 163)
        Me.lboxHPosAcc.Name = "lboxHPosAcc"
        Me.lboxHPosAcc.Size = New System.Drawing.Size(360, 91)
        Me.lboxHPosAcc.TabIndex = 5
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(13, 145)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(399, 23)
        Me.Label88.TabIndex = 4
        Me.Label88.Text = "Quantitative Horizontal Positional Accuracy Assessment (optional)"
        '
        'txtHorAccRpt
        '
        Me.txtHorAccRpt.Location = New System.Drawing.Point(16, 42)
        Me.txtHorAccRpt.Multiline = True
        Me.txtHorAccRpt.Name = "txtHorAccRpt"
        Me.txtHorAccRpt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHorAccRpt.Size = New System.Drawing.Size(450, 100)
        Me.txtHorAccRpt.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtHorAccRpt, "Explanation of the accuracy of the horizontal coordinate measurements and a descri" & _
                "ption of the tests used.")
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(13, 23)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(216, 16)
        Me.Label87.TabIndex = 1
        Me.Label87.Text = "Horizontal Positional Accuracy Report"
        '
        'Label86
        '
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(0, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(481, 23)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "Horizontal Positional Accuracy"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = Global.MetaDoc.My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(572, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 21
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
        'frmTabPositionalAccuracy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(694, 640)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel17)
        Me.Name = "frmTabPositionalAccuracy"
        Me.Text = "Positional Accuracy"
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents btnDelVPosAcc As System.Windows.Forms.Button
    Friend WithEvents btnEditVPosAcc As System.Windows.Forms.Button
    Friend WithEvents btnAddVPosAcc As System.Windows.Forms.Button
    Friend WithEvents lboxVPosAcc As System.Windows.Forms.ListBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents txtVertAccRpt As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents btnDelHPosAcc As System.Windows.Forms.Button
    Friend WithEvents btnEditHPosAcc As System.Windows.Forms.Button
    Friend WithEvents btnAddHPosAcc As System.Windows.Forms.Button
    Friend WithEvents lboxHPosAcc As System.Windows.Forms.ListBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents txtHorAccRpt As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
