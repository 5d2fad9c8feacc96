<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabAttributeAccuracy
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
        Me.btnDelAttribAcc = New System.Windows.Forms.Button
        Me.btnEditAttribAcc = New System.Windows.Forms.Button
        Me.btnAddAttribAcc = New System.Windows.Forms.Button
        Me.lboxAttribAcc = New System.Windows.Forms.ListBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.txtAttribAcc = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnDelAttribAcc
        '
        Me.btnDelAttribAcc.Enabled = False
        Me.btnDelAttribAcc.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelAttribAcc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelAttribAcc.Location = New System.Drawing.Point(300, 322)
        Me.btnDelAttribAcc.Name = "btnDelAttribAcc"
        Me.btnDelAttribAcc.Size = New System.Drawing.Size(75, 23)
        Me.btnDelAttribAcc.TabIndex = 20
        Me.btnDelAttribAcc.Text = "Delete"
        '
        'btnEditAttribAcc
        '
        Me.btnEditAttribAcc.Enabled = False
        Me.btnEditAttribAcc.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditAttribAcc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditAttribAcc.Location = New System.Drawing.Point(219, 322)
        Me.btnEditAttribAcc.Name = "btnEditAttribAcc"
        Me.btnEditAttribAcc.Size = New System.Drawing.Size(75, 23)
        Me.btnEditAttribAcc.TabIndex = 19
        Me.btnEditAttribAcc.Text = "Edit"
        '
        'btnAddAttribAcc
        '
        Me.btnAddAttribAcc.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddAttribAcc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddAttribAcc.Location = New System.Drawing.Point(138, 322)
        Me.btnAddAttribAcc.Name = "btnAddAttribAcc"
        Me.btnAddAttribAcc.Size = New System.Drawing.Size(75, 23)
        Me.btnAddAttribAcc.TabIndex = 18
        Me.btnAddAttribAcc.Text = "Add"
        '
        'lboxAttribAcc
        '
        Me.lboxAttribAcc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxAttribAcc.Location = New System.Drawing.Point(15, 225)
        Me.lboxAttribAcc.Name = "lboxAttribAcc"
        Me.lboxAttribAcc.Size = New System.Drawing.Size(360, 91)
        Me.lboxAttribAcc.TabIndex = 17
        Me.lboxAttribAcc.UseTabStops = False
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(12, 206)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(288, 16)
        Me.Label85.TabIndex = 16
        Me.Label85.Text = "Quantitative Attribute Accuracy Assessment (optional)"
        '
        'txtAttribAcc
        '
        Me.txtAttribAcc.Location = New System.Drawing.Point(15, 28)
        Me.txtAttribAcc.Multiline = True
        Me.txtAttribAcc.Name = "txtAttribAcc"
        Me.txtAttribAcc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAttribAcc.Size = New System.Drawing.Size(450, 150)
        Me.txtAttribAcc.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtAttribAcc, "Explanation of the accuracy of the identification of entities and assignment of at" & _
                "tribute values in the data set." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The " & _
                "report can reference more extensive descriptions in other documents.")
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(12, 9)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(160, 16)
        Me.Label84.TabIndex = 13
        Me.Label84.Text = "Attribute Accuracy Report"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(555, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 20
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
        'frmTabAttributeAccuracy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(677, 478)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.btnDelAttribAcc)
        Me.Controls.Add(Me.btnEditAttribAcc)
        Me.Controls.Add(Me.btnAddAttribAcc)
        Me.Controls.Add(Me.lboxAttribAcc)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.txtAttribAcc)
        Me.Controls.Add(Me.Label84)
        Me.Name = "frmTabAttributeAccuracy"
        Me.Text = "Attribute Accuracy"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDelAttribAcc As System.Windows.Forms.Button
    Friend WithEvents btnEditAttribAcc As System.Windows.Forms.Button
    Friend WithEvents btnAddAttribAcc As System.Windows.Forms.Button
    Friend WithEvents lboxAttribAcc As System.Windows.Forms.ListBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents txtAttribAcc As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
