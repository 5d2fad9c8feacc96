<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabReferenceMethod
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
        Me.cboxDirect = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtIndirect = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cboxDirect
        '
        Me.cboxDirect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxDirect.Items.AddRange(New Object() {"", "Point", "Vector", "Raster"})
        Me.cboxDirect.Location = New System.Drawing.Point(191, 146)
        Me.cboxDirect.Name = "cboxDirect"
        Me.cboxDirect.Size = New System.Drawing.Size(141, 21)
        Me.cboxDirect.TabIndex = 7
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(12, 149)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(184, 23)
        Me.Label72.TabIndex = 6
        Me.Label72.Text = "Direct Spatial Reference Method"
        '
        'txtIndirect
        '
        Me.txtIndirect.Location = New System.Drawing.Point(15, 35)
        Me.txtIndirect.Multiline = True
        Me.txtIndirect.Name = "txtIndirect"
        Me.txtIndirect.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIndirect.Size = New System.Drawing.Size(450, 100)
        Me.txtIndirect.TabIndex = 5
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(12, 9)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(144, 23)
        Me.Label71.TabIndex = 4
        Me.Label71.Text = "Indirect Spatial Reference"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(477, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 21
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmTabReferenceMethod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(599, 481)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.cboxDirect)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.txtIndirect)
        Me.Controls.Add(Me.Label71)
        Me.Name = "frmTabReferenceMethod"
        Me.Text = "Reference Method"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboxDirect As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txtIndirect As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
