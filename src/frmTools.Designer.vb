<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTools
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents lblLink As System.Windows.Forms.Label
    Friend WithEvents txtLink As System.Windows.Forms.TextBox
    Friend WithEvents lblAccess As System.Windows.Forms.Label
    Friend WithEvents txtAccess As System.Windows.Forms.TextBox
    Friend WithEvents lblOS As System.Windows.Forms.Label
    Friend WithEvents txtOS As System.Windows.Forms.TextBox
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents btnContact As System.Windows.Forms.Button
    Friend WithEvents btnDelContact As System.Windows.Forms.Button
    Friend WithEvents lblCite As System.Windows.Forms.Label
    Friend WithEvents btnCite As System.Windows.Forms.Button
    Friend WithEvents btnDelCite As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDesc = New System.Windows.Forms.Label
        Me.txtDesc = New System.Windows.Forms.TextBox
        Me.lblLink = New System.Windows.Forms.Label
        Me.txtLink = New System.Windows.Forms.TextBox
        Me.lblAccess = New System.Windows.Forms.Label
        Me.txtAccess = New System.Windows.Forms.TextBox
        Me.lblOS = New System.Windows.Forms.Label
        Me.txtOS = New System.Windows.Forms.TextBox
        Me.lblContact = New System.Windows.Forms.Label
        Me.btnContact = New System.Windows.Forms.Button
        Me.btnDelContact = New System.Windows.Forms.Button
        Me.lblCite = New System.Windows.Forms.Label
        Me.btnCite = New System.Windows.Forms.Button
        Me.btnDelCite = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblDesc
        '
        Me.lblDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc.Location = New System.Drawing.Point(12, 9)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(300, 16)
        Me.lblDesc.TabIndex = 0
        Me.lblDesc.Text = "Tool Description"
        '
        'txtDesc
        '
        Me.txtDesc.Location = New System.Drawing.Point(15, 28)
        Me.txtDesc.Multiline = True
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDesc.Size = New System.Drawing.Size(400, 60)
        Me.txtDesc.TabIndex = 1
        '
        'lblLink
        '
        Me.lblLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLink.Location = New System.Drawing.Point(12, 98)
        Me.lblLink.Name = "lblLink"
        Me.lblLink.Size = New System.Drawing.Size(300, 16)
        Me.lblLink.TabIndex = 2
        Me.lblLink.Text = "Tool Access: Online Link(s)"
        '
        'txtLink
        '
        Me.txtLink.Location = New System.Drawing.Point(15, 117)
        Me.txtLink.Multiline = True
        Me.txtLink.Name = "txtLink"
        Me.txtLink.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLink.Size = New System.Drawing.Size(400, 40)
        Me.txtLink.TabIndex = 3
        '
        'lblAccess
        '
        Me.lblAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccess.Location = New System.Drawing.Point(12, 167)
        Me.lblAccess.Name = "lblAccess"
        Me.lblAccess.Size = New System.Drawing.Size(300, 16)
        Me.lblAccess.TabIndex = 4
        Me.lblAccess.Text = "Tool Access Instructions"
        '
        'txtAccess
        '
        Me.txtAccess.Location = New System.Drawing.Point(15, 186)
        Me.txtAccess.Multiline = True
        Me.txtAccess.Name = "txtAccess"
        Me.txtAccess.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAccess.Size = New System.Drawing.Size(400, 60)
        Me.txtAccess.TabIndex = 5
        '
        'lblOS
        '
        Me.lblOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOS.Location = New System.Drawing.Point(12, 256)
        Me.lblOS.Name = "lblOS"
        Me.lblOS.Size = New System.Drawing.Size(300, 16)
        Me.lblOS.TabIndex = 6
        Me.lblOS.Text = "Tool Computer and Operating System"
        '
        'txtOS
        '
        Me.txtOS.Location = New System.Drawing.Point(15, 275)
        Me.txtOS.Name = "txtOS"
        Me.txtOS.Size = New System.Drawing.Size(400, 20)
        Me.txtOS.TabIndex = 7
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(12, 310)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(240, 16)
        Me.lblContact.TabIndex = 8
        Me.lblContact.Text = "Contact: (none)"
        '
        'btnContact
        '
        Me.btnContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContact.Location = New System.Drawing.Point(259, 306)
        Me.btnContact.Name = "btnContact"
        Me.btnContact.Size = New System.Drawing.Size(75, 23)
        Me.btnContact.TabIndex = 9
        Me.btnContact.Text = "Contact..."
        '
        'btnDelContact
        '
        Me.btnDelContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelContact.Location = New System.Drawing.Point(340, 306)
        Me.btnDelContact.Name = "btnDelContact"
        Me.btnDelContact.Size = New System.Drawing.Size(75, 23)
        Me.btnDelContact.TabIndex = 10
        Me.btnDelContact.Text = "Remove"
        '
        'lblCite
        '
        Me.lblCite.Location = New System.Drawing.Point(12, 339)
        Me.lblCite.Name = "lblCite"
        Me.lblCite.Size = New System.Drawing.Size(240, 16)
        Me.lblCite.TabIndex = 11
        Me.lblCite.Text = "Citation: (none)"
        '
        'btnCite
        '
        Me.btnCite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCite.Location = New System.Drawing.Point(259, 335)
        Me.btnCite.Name = "btnCite"
        Me.btnCite.Size = New System.Drawing.Size(75, 23)
        Me.btnCite.TabIndex = 12
        Me.btnCite.Text = "Citation..."
        '
        'btnDelCite
        '
        Me.btnDelCite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelCite.Location = New System.Drawing.Point(340, 335)
        Me.btnDelCite.Name = "btnDelCite"
        Me.btnDelCite.Size = New System.Drawing.Size(75, 23)
        Me.btnDelCite.TabIndex = 13
        Me.btnDelCite.Text = "Remove"
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(259, 375)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(340, 375)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTools
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(430, 410)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnDelCite)
        Me.Controls.Add(Me.btnCite)
        Me.Controls.Add(Me.lblCite)
        Me.Controls.Add(Me.btnDelContact)
        Me.Controls.Add(Me.btnContact)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.txtOS)
        Me.Controls.Add(Me.lblOS)
        Me.Controls.Add(Me.txtAccess)
        Me.Controls.Add(Me.lblAccess)
        Me.Controls.Add(Me.txtLink)
        Me.Controls.Add(Me.lblLink)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.lblDesc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTools"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analytical Tool"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
