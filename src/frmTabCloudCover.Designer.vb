<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabCloudCover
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabCloudCover))
        Me.pnlCloud = New System.Windows.Forms.Panel
        Me.numCloud = New System.Windows.Forms.NumericUpDown
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.rdoCloud = New System.Windows.Forms.RadioButton
        Me.rdoCloudUnk = New System.Windows.Forms.RadioButton
        Me.rdoNoCloud = New System.Windows.Forms.RadioButton
        Me.Label80 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlCloud.SuspendLayout()
        CType(Me.numCloud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCloud
        '
        Me.pnlCloud.Controls.Add(Me.numCloud)
        Me.pnlCloud.Location = New System.Drawing.Point(407, 15)
        Me.pnlCloud.Name = "pnlCloud"
        Me.pnlCloud.Size = New System.Drawing.Size(88, 45)
        Me.pnlCloud.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.pnlCloud, resources.GetString("pnlCloud.ToolTip"))
        '
        'numCloud
        '
        Me.numCloud.Location = New System.Drawing.Point(8, 10)
        Me.numCloud.Name = "numCloud"
        Me.numCloud.Size = New System.Drawing.Size(64, 20)
        Me.numCloud.TabIndex = 1
        Me.numCloud.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.rdoCloud)
        Me.Panel16.Controls.Add(Me.rdoCloudUnk)
        Me.Panel16.Controls.Add(Me.rdoNoCloud)
        Me.Panel16.Location = New System.Drawing.Point(137, 15)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(272, 40)
        Me.Panel16.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Panel16, resources.GetString("Panel16.ToolTip"))
        '
        'rdoCloud
        '
        Me.rdoCloud.Location = New System.Drawing.Point(200, 8)
        Me.rdoCloud.Name = "rdoCloud"
        Me.rdoCloud.Size = New System.Drawing.Size(64, 24)
        Me.rdoCloud.TabIndex = 2
        Me.rdoCloud.Text = "% cover"
        '
        'rdoCloudUnk
        '
        Me.rdoCloudUnk.Location = New System.Drawing.Point(112, 8)
        Me.rdoCloudUnk.Name = "rdoCloudUnk"
        Me.rdoCloudUnk.Size = New System.Drawing.Size(88, 24)
        Me.rdoCloudUnk.TabIndex = 1
        Me.rdoCloudUnk.Text = "Unknown"
        '
        'rdoNoCloud
        '
        Me.rdoNoCloud.Checked = True
        Me.rdoNoCloud.Location = New System.Drawing.Point(8, 8)
        Me.rdoNoCloud.Name = "rdoNoCloud"
        Me.rdoNoCloud.Size = New System.Drawing.Size(104, 24)
        Me.rdoNoCloud.TabIndex = 0
        Me.rdoNoCloud.TabStop = True
        Me.rdoNoCloud.Text = "Not reported"
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(9, 15)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(122, 23)
        Me.Label80.TabIndex = 5
        Me.Label80.Text = "Cloud Cover (optional)"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(549, 12)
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
        'frmTabCloudCover
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(671, 528)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.pnlCloud)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Label80)
        Me.Name = "frmTabCloudCover"
        Me.Text = "Cloud Cover"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.pnlCloud.ResumeLayout(False)
        CType(Me.numCloud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCloud As System.Windows.Forms.Panel
    Friend WithEvents numCloud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents rdoCloud As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCloudUnk As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNoCloud As System.Windows.Forms.RadioButton
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
