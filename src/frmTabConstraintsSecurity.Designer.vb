<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabConstraintsSecurity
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
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtMRSecDesc = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cboxMRClass = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtMRClassSys = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.txtMRuse = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtMRaccess = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.txtMRSecDesc)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.cboxMRClass)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.txtMRClassSys)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.TextBox4)
        Me.Panel3.Location = New System.Drawing.Point(15, 216)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(468, 249)
        Me.Panel3.TabIndex = 9
        '
        'txtMRSecDesc
        '
        Me.txtMRSecDesc.Location = New System.Drawing.Point(6, 185)
        Me.txtMRSecDesc.Multiline = True
        Me.txtMRSecDesc.Name = "txtMRSecDesc"
        Me.txtMRSecDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMRSecDesc.Size = New System.Drawing.Size(450, 50)
        Me.txtMRSecDesc.TabIndex = 6
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 166)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(232, 16)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Metadata Security Handling Description"
        '
        'cboxMRClass
        '
        Me.cboxMRClass.Items.AddRange(New Object() {"Unclassified", "Sensitive", "Restricted", "Confidential", "Secret", "Top secret"})
        Me.cboxMRClass.Location = New System.Drawing.Point(6, 130)
        Me.cboxMRClass.Name = "cboxMRClass"
        Me.cboxMRClass.Size = New System.Drawing.Size(136, 21)
        Me.cboxMRClass.TabIndex = 4
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(3, 111)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(192, 16)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Metadata Security Classification"
        '
        'txtMRClassSys
        '
        Me.txtMRClassSys.Location = New System.Drawing.Point(6, 48)
        Me.txtMRClassSys.Multiline = True
        Me.txtMRClassSys.Name = "txtMRClassSys"
        Me.txtMRClassSys.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMRClassSys.Size = New System.Drawing.Size(450, 50)
        Me.txtMRClassSys.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(3, 29)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(232, 16)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Metadata Security Classification System"
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(0, 0)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(464, 26)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "Metadata Security Information (optional)"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMRuse
        '
        Me.txtMRuse.AcceptsReturn = True
        Me.txtMRuse.Location = New System.Drawing.Point(15, 135)
        Me.txtMRuse.Multiline = True
        Me.txtMRuse.Name = "txtMRuse"
        Me.txtMRuse.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMRuse.Size = New System.Drawing.Size(450, 75)
        Me.txtMRuse.TabIndex = 8
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(12, 116)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(232, 16)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Metadata Use Constraints (optional)"
        '
        'txtMRaccess
        '
        Me.txtMRaccess.AcceptsReturn = True
        Me.txtMRaccess.Location = New System.Drawing.Point(15, 28)
        Me.txtMRaccess.Multiline = True
        Me.txtMRaccess.Name = "txtMRaccess"
        Me.txtMRaccess.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMRaccess.Size = New System.Drawing.Size(450, 75)
        Me.txtMRaccess.TabIndex = 6
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(12, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(232, 16)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "Metadata Access Constraints (optional)"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(520, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 21
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmTabConstraintsSecurity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(642, 499)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.txtMRuse)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txtMRaccess)
        Me.Controls.Add(Me.Label27)
        Me.Name = "frmTabConstraintsSecurity"
        Me.Text = "Constraints & Security"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtMRSecDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cboxMRClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtMRClassSys As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMRuse As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtMRaccess As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
