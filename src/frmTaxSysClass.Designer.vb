<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaxSysClass
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblCite As System.Windows.Forms.Label
    Friend WithEvents btnCite As System.Windows.Forms.Button
    Friend WithEvents lblMods As System.Windows.Forms.Label
    Friend WithEvents txtMods As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCite = New System.Windows.Forms.Label
        Me.btnCite = New System.Windows.Forms.Button
        Me.lblMods = New System.Windows.Forms.Label
        Me.txtMods = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblCite
        '
        Me.lblCite.Location = New System.Drawing.Point(12, 9)
        Me.lblCite.Name = "lblCite"
        Me.lblCite.Size = New System.Drawing.Size(320, 30)
        Me.lblCite.TabIndex = 0
        Me.lblCite.Text = "Citation: (none)"
        '
        'btnCite
        '
        Me.btnCite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCite.Location = New System.Drawing.Point(340, 9)
        Me.btnCite.Name = "btnCite"
        Me.btnCite.Size = New System.Drawing.Size(75, 23)
        Me.btnCite.TabIndex = 1
        Me.btnCite.Text = "Citation..."
        '
        'lblMods
        '
        Me.lblMods.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMods.Location = New System.Drawing.Point(12, 49)
        Me.lblMods.Name = "lblMods"
        Me.lblMods.Size = New System.Drawing.Size(300, 16)
        Me.lblMods.TabIndex = 2
        Me.lblMods.Text = "Classification System Modifications"
        '
        'txtMods
        '
        Me.txtMods.Location = New System.Drawing.Point(15, 68)
        Me.txtMods.Multiline = True
        Me.txtMods.Name = "txtMods"
        Me.txtMods.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMods.Size = New System.Drawing.Size(400, 100)
        Me.txtMods.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(259, 178)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(340, 178)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTaxSysClass
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(430, 213)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtMods)
        Me.Controls.Add(Me.lblMods)
        Me.Controls.Add(Me.btnCite)
        Me.Controls.Add(Me.lblCite)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTaxSysClass"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Taxonomic Classification System"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
