<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_newEA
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
        Me.button_attribute = New System.Windows.Forms.Button
        Me.button_domainvalue = New System.Windows.Forms.Button
        Me.button_entity = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.button_cancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'button_attribute
        '
        Me.button_attribute.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_attribute.Location = New System.Drawing.Point(27, 57)
        Me.button_attribute.Name = "button_attribute"
        Me.button_attribute.Size = New System.Drawing.Size(150, 23)
        Me.button_attribute.TabIndex = 2
        Me.button_attribute.Text = "NEW Attribute"
        Me.button_attribute.UseVisualStyleBackColor = True
        '
        'button_domainvalue
        '
        Me.button_domainvalue.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_domainvalue.Location = New System.Drawing.Point(27, 86)
        Me.button_domainvalue.Name = "button_domainvalue"
        Me.button_domainvalue.Size = New System.Drawing.Size(150, 23)
        Me.button_domainvalue.TabIndex = 3
        Me.button_domainvalue.Text = "NEW Domain Value"
        Me.button_domainvalue.UseVisualStyleBackColor = True
        '
        'button_entity
        '
        Me.button_entity.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_entity.Location = New System.Drawing.Point(27, 28)
        Me.button_entity.Name = "button_entity"
        Me.button_entity.Size = New System.Drawing.Size(150, 23)
        Me.button_entity.TabIndex = 1
        Me.button_entity.Text = "NEW Entity"
        Me.button_entity.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Select the type of new element:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'button_cancel
        '
        Me.button_cancel.Image = My.Resources.Resources.Cancel_16x16
        Me.button_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_cancel.Location = New System.Drawing.Point(27, 115)
        Me.button_cancel.Name = "button_cancel"
        Me.button_cancel.Size = New System.Drawing.Size(150, 23)
        Me.button_cancel.TabIndex = 4
        Me.button_cancel.Text = "CANCEL"
        Me.button_cancel.UseVisualStyleBackColor = True
        '
        'dialog_newEA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(204, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_cancel)
        Me.Controls.Add(Me.button_attribute)
        Me.Controls.Add(Me.button_domainvalue)
        Me.Controls.Add(Me.button_entity)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "dialog_newEA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NEW"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents button_attribute As System.Windows.Forms.Button
    Friend WithEvents button_domainvalue As System.Windows.Forms.Button
    Friend WithEvents button_entity As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents button_cancel As System.Windows.Forms.Button
End Class
