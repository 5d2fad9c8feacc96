<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabConsistencyCompleteness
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabConsistencyCompleteness))
        Me.txtComplete = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.txtLogic = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'txtComplete
        '
        Me.txtComplete.Location = New System.Drawing.Point(15, 216)
        Me.txtComplete.Multiline = True
        Me.txtComplete.Name = "txtComplete"
        Me.txtComplete.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComplete.Size = New System.Drawing.Size(450, 150)
        Me.txtComplete.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtComplete, resources.GetString("txtComplete.ToolTip"))
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(12, 197)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(160, 16)
        Me.Label83.TabIndex = 8
        Me.Label83.Text = "Completeness Report"
        '
        'txtLogic
        '
        Me.txtLogic.Location = New System.Drawing.Point(15, 28)
        Me.txtLogic.Multiline = True
        Me.txtLogic.Name = "txtLogic"
        Me.txtLogic.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLogic.Size = New System.Drawing.Size(450, 150)
        Me.txtLogic.TabIndex = 7
        Me.txtLogic.Text = "not applicable"
        Me.ToolTip1.SetToolTip(Me.txtLogic, resources.GetString("txtLogic.ToolTip"))
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(12, 9)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(160, 16)
        Me.Label82.TabIndex = 6
        Me.Label82.Text = "Logical Consistency Report"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(562, 12)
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
        'frmTabConsistencyCompleteness
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(684, 519)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.txtComplete)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.txtLogic)
        Me.Controls.Add(Me.Label82)
        Me.Name = "frmTabConsistencyCompleteness"
        Me.Text = "Consistency & Completeness"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtComplete As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents txtLogic As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
