<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabOverviewDescription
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabOverviewDescription))
        Me.btnDelEOver = New System.Windows.Forms.Button
        Me.btnEditEOver = New System.Windows.Forms.Button
        Me.btnAddEOver = New System.Windows.Forms.Button
        Me.lboxOverView = New System.Windows.Forms.ListBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnDelEOver
        '
        Me.btnDelEOver.Enabled = False
        Me.btnDelEOver.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelEOver.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelEOver.Location = New System.Drawing.Point(297, 130)
        Me.btnDelEOver.Name = "btnDelEOver"
        Me.btnDelEOver.Size = New System.Drawing.Size(75, 23)
        Me.btnDelEOver.TabIndex = 28
        Me.btnDelEOver.Text = "Delete"
        '
        'btnEditEOver
        '
        Me.btnEditEOver.Enabled = False
        Me.btnEditEOver.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditEOver.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditEOver.Location = New System.Drawing.Point(216, 130)
        Me.btnEditEOver.Name = "btnEditEOver"
        Me.btnEditEOver.Size = New System.Drawing.Size(75, 23)
        Me.btnEditEOver.TabIndex = 27
        Me.btnEditEOver.Text = "Edit"
        '
        'btnAddEOver
        '
        Me.btnAddEOver.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddEOver.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddEOver.Location = New System.Drawing.Point(135, 130)
        Me.btnAddEOver.Name = "btnAddEOver"
        Me.btnAddEOver.Size = New System.Drawing.Size(75, 23)
        Me.btnAddEOver.TabIndex = 26
        Me.btnAddEOver.Text = "Add"
        '
        'lboxOverView
        '
        Me.lboxOverView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxOverView.Location = New System.Drawing.Point(12, 33)
        Me.lboxOverView.Name = "lboxOverView"
        Me.lboxOverView.Size = New System.Drawing.Size(360, 91)
        Me.lboxOverView.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.lboxOverView, resources.GetString("lboxOverView.ToolTip"))
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(9, 9)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(160, 23)
        Me.Label96.TabIndex = 24
        Me.Label96.Text = "Overview Description(s)"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(544, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 29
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
        'frmTabOverviewDescription
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(666, 492)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.btnDelEOver)
        Me.Controls.Add(Me.btnEditEOver)
        Me.Controls.Add(Me.btnAddEOver)
        Me.Controls.Add(Me.lboxOverView)
        Me.Controls.Add(Me.Label96)
        Me.Name = "frmTabOverviewDescription"
        Me.Text = "Overview Descriptions"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDelEOver As System.Windows.Forms.Button
    Friend WithEvents btnEditEOver As System.Windows.Forms.Button
    Friend WithEvents btnAddEOver As System.Windows.Forms.Button
    Friend WithEvents lboxOverView As System.Windows.Forms.ListBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
