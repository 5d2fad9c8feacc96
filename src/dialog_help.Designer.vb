<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_help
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dialog_help))
        Me.WebBrowser_help = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'WebBrowser_help
        '
        Me.WebBrowser_help.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser_help.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser_help.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_help.Name = "WebBrowser_help"
        Me.WebBrowser_help.Size = New System.Drawing.Size(792, 573)
        Me.WebBrowser_help.TabIndex = 0
        '
        'dialog_help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.Controls.Add(Me.WebBrowser_help)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dialog_help"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HELP"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowser_help As System.Windows.Forms.WebBrowser
End Class
