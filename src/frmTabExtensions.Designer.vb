<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabExtensions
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
        Me.lblExtensions = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblExtensions
        '
        Me.lblExtensions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtensions.Location = New System.Drawing.Point(12, 12)
        Me.lblExtensions.Name = "lblExtensions"
        Me.lblExtensions.Size = New System.Drawing.Size(500, 40)
        Me.lblExtensions.TabIndex = 0
        Me.lblExtensions.Text = "Metadata Extensions: elements added to the standard by a user community (online linkage and profile name)."
        '
        'frmTabExtensions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblExtensions)
        Me.Name = "frmTabExtensions"
        Me.Text = "Metadata Extensions"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblExtensions As System.Windows.Forms.Label
End Class
