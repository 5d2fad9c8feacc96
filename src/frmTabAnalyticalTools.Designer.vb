<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabAnalyticalTools

    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
    Friend WithEvents btnToolDelete As System.Windows.Forms.Button
    Friend WithEvents btnToolEdit As System.Windows.Forms.Button
    Friend WithEvents btnToolAdd As System.Windows.Forms.Button
    Friend WithEvents lboxTool As System.Windows.Forms.ListBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabAnalyticalTools))
        Me.btnToolDelete = New System.Windows.Forms.Button
        Me.btnToolEdit = New System.Windows.Forms.Button
        Me.btnToolAdd = New System.Windows.Forms.Button
        Me.lboxTool = New System.Windows.Forms.ListBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnToolDelete
        '
        Me.btnToolDelete.Enabled = False
        Me.btnToolDelete.Image = My.Resources.Resources.file_del_16x16
        Me.btnToolDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolDelete.Location = New System.Drawing.Point(300, 132)
        Me.btnToolDelete.Name = "btnToolDelete"
        Me.btnToolDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnToolDelete.TabIndex = 11
        Me.btnToolDelete.Text = "Delete"
        '
        'btnToolEdit
        '
        Me.btnToolEdit.Enabled = False
        Me.btnToolEdit.Image = My.Resources.Resources.file_edit_16x16
        Me.btnToolEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolEdit.Location = New System.Drawing.Point(219, 132)
        Me.btnToolEdit.Name = "btnToolEdit"
        Me.btnToolEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnToolEdit.TabIndex = 10
        Me.btnToolEdit.Text = "Edit"
        '
        'btnToolAdd
        '
        Me.btnToolAdd.Image = My.Resources.Resources.file_new_16x16
        Me.btnToolAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolAdd.Location = New System.Drawing.Point(138, 132)
        Me.btnToolAdd.Name = "btnToolAdd"
        Me.btnToolAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnToolAdd.TabIndex = 9
        Me.btnToolAdd.Text = "Add"
        '
        'lboxTool
        '
        Me.lboxTool.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxTool.Location = New System.Drawing.Point(15, 35)
        Me.lboxTool.Name = "lboxTool"
        Me.lboxTool.Size = New System.Drawing.Size(360, 91)
        Me.lboxTool.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.lboxTool, resources.GetString("lboxTool.ToolTip"))
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(12, 9)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(100, 23)
        Me.Label60.TabIndex = 7
        Me.Label60.Text = "Analytical Tool"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(612, 12)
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
        'frmTabAnalyticalTools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(734, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.btnToolDelete)
        Me.Controls.Add(Me.btnToolEdit)
        Me.Controls.Add(Me.btnToolAdd)
        Me.Controls.Add(Me.lboxTool)
        Me.Controls.Add(Me.Label60)
        Me.Name = "frmTabAnalyticalTools"
        Me.Text = "Analytical Tools"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
