<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabMiscellaneous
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabMiscellaneous))
        Me.btnXRefDelete = New System.Windows.Forms.Button
        Me.btnXRefEdit = New System.Windows.Forms.Button
        Me.btnXRefAdd = New System.Windows.Forms.Button
        Me.lboxXRef = New System.Windows.Forms.ListBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtDSenviron = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.btnGraphicDelete = New System.Windows.Forms.Button
        Me.btnGraphicEdit = New System.Windows.Forms.Button
        Me.btnGraphicAdd = New System.Windows.Forms.Button
        Me.lboxBrGraphic = New System.Windows.Forms.ListBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtDScredit = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnXRefDelete
        '
        Me.btnXRefDelete.Enabled = False
        Me.btnXRefDelete.Image = CType(resources.GetObject("btnXRefDelete.Image"), System.Drawing.Image)
        Me.btnXRefDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnXRefDelete.Location = New System.Drawing.Point(297, 353)
        Me.btnXRefDelete.Name = "btnXRefDelete"
        Me.btnXRefDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnXRefDelete.TabIndex = 27
        Me.btnXRefDelete.Text = "Delete"
        '
        'btnXRefEdit
        '
        Me.btnXRefEdit.Enabled = False
        Me.btnXRefEdit.Image = CType(resources.GetObject("btnXRefEdit.Image"), System.Drawing.Image)
        Me.btnXRefEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnXRefEdit.Location = New System.Drawing.Point(216, 353)
        Me.btnXRefEdit.Name = "btnXRefEdit"
        Me.btnXRefEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnXRefEdit.TabIndex = 26
        Me.btnXRefEdit.Text = "Edit"
        '
        'btnXRefAdd
        '
        Me.btnXRefAdd.Image = CType(resources.GetObject("btnXRefAdd.Image"), System.Drawing.Image)
        Me.btnXRefAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnXRefAdd.Location = New System.Drawing.Point(135, 353)
        Me.btnXRefAdd.Name = "btnXRefAdd"
        Me.btnXRefAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnXRefAdd.TabIndex = 25
        Me.btnXRefAdd.Text = "Add"
        '
        'lboxXRef
        '
        Me.lboxXRef.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxXRef.Location = New System.Drawing.Point(12, 308)
        Me.lboxXRef.Name = "lboxXRef"
        Me.lboxXRef.Size = New System.Drawing.Size(360, 39)
        Me.lboxXRef.TabIndex = 24
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(9, 294)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(160, 23)
        Me.Label58.TabIndex = 23
        Me.Label58.Text = "Cross References (optional)"
        '
        'txtDSenviron
        '
        Me.txtDSenviron.AcceptsReturn = True
        Me.txtDSenviron.Location = New System.Drawing.Point(12, 129)
        Me.txtDSenviron.Multiline = True
        Me.txtDSenviron.Name = "txtDSenviron"
        Me.txtDSenviron.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDSenviron.Size = New System.Drawing.Size(450, 75)
        Me.txtDSenviron.TabIndex = 16
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(9, 113)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(224, 23)
        Me.Label59.TabIndex = 21
        Me.Label59.Text = "Native Data Set Environment (optional)"
        '
        'btnGraphicDelete
        '
        Me.btnGraphicDelete.Enabled = False
        Me.btnGraphicDelete.Image = CType(resources.GetObject("btnGraphicDelete.Image"), System.Drawing.Image)
        Me.btnGraphicDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGraphicDelete.Location = New System.Drawing.Point(297, 268)
        Me.btnGraphicDelete.Name = "btnGraphicDelete"
        Me.btnGraphicDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnGraphicDelete.TabIndex = 20
        Me.btnGraphicDelete.Text = "Delete"
        '
        'btnGraphicEdit
        '
        Me.btnGraphicEdit.Enabled = False
        Me.btnGraphicEdit.Image = CType(resources.GetObject("btnGraphicEdit.Image"), System.Drawing.Image)
        Me.btnGraphicEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGraphicEdit.Location = New System.Drawing.Point(216, 268)
        Me.btnGraphicEdit.Name = "btnGraphicEdit"
        Me.btnGraphicEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnGraphicEdit.TabIndex = 19
        Me.btnGraphicEdit.Text = "Edit"
        '
        'btnGraphicAdd
        '
        Me.btnGraphicAdd.Image = CType(resources.GetObject("btnGraphicAdd.Image"), System.Drawing.Image)
        Me.btnGraphicAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGraphicAdd.Location = New System.Drawing.Point(135, 268)
        Me.btnGraphicAdd.Name = "btnGraphicAdd"
        Me.btnGraphicAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnGraphicAdd.TabIndex = 18
        Me.btnGraphicAdd.Text = "Add"
        '
        'lboxBrGraphic
        '
        Me.lboxBrGraphic.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxBrGraphic.Location = New System.Drawing.Point(12, 223)
        Me.lboxBrGraphic.Name = "lboxBrGraphic"
        Me.lboxBrGraphic.Size = New System.Drawing.Size(360, 39)
        Me.lboxBrGraphic.TabIndex = 17
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(9, 207)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(160, 23)
        Me.Label57.TabIndex = 16
        Me.Label57.Text = "Browse Graphics (optional)"
        '
        'txtDScredit
        '
        Me.txtDScredit.AcceptsReturn = True
        Me.txtDScredit.Location = New System.Drawing.Point(12, 26)
        Me.txtDScredit.Multiline = True
        Me.txtDScredit.Name = "txtDScredit"
        Me.txtDScredit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDScredit.Size = New System.Drawing.Size(450, 75)
        Me.txtDScredit.TabIndex = 15
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(9, 9)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(144, 23)
        Me.Label56.TabIndex = 14
        Me.Label56.Text = "Data Set Credit (optional)"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = Global.MetaDoc.My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(600, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 28
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmTabMiscellaneous
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(722, 515)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.btnXRefDelete)
        Me.Controls.Add(Me.btnXRefEdit)
        Me.Controls.Add(Me.btnXRefAdd)
        Me.Controls.Add(Me.lboxXRef)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.txtDSenviron)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.btnGraphicDelete)
        Me.Controls.Add(Me.btnGraphicEdit)
        Me.Controls.Add(Me.btnGraphicAdd)
        Me.Controls.Add(Me.lboxBrGraphic)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.txtDScredit)
        Me.Controls.Add(Me.Label56)
        Me.Name = "frmTabMiscellaneous"
        Me.Text = "Miscellaneous"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnXRefDelete As System.Windows.Forms.Button
    Friend WithEvents btnXRefEdit As System.Windows.Forms.Button
    Friend WithEvents btnXRefAdd As System.Windows.Forms.Button
    Friend WithEvents lboxXRef As System.Windows.Forms.ListBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtDSenviron As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents btnGraphicDelete As System.Windows.Forms.Button
    Friend WithEvents btnGraphicEdit As System.Windows.Forms.Button
    Friend WithEvents btnGraphicAdd As System.Windows.Forms.Button
    Friend WithEvents lboxBrGraphic As System.Windows.Forms.ListBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtDScredit As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
