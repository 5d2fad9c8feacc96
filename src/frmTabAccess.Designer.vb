<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabAccess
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabAccess))
        Me.txtIDaccess = New System.Windows.Forms.TextBox
        Me.txtIDuse = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtDataSecDesc = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.cboxDataSecClass = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtDataSecSys = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.btnDataContact = New System.Windows.Forms.Button
        Me.txtDataContact = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtIDaccess
        '
        Me.txtIDaccess.AcceptsReturn = True
        Me.txtIDaccess.Location = New System.Drawing.Point(11, 30)
        Me.txtIDaccess.Multiline = True
        Me.txtIDaccess.Name = "txtIDaccess"
        Me.txtIDaccess.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIDaccess.Size = New System.Drawing.Size(450, 50)
        Me.txtIDaccess.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txtIDaccess, resources.GetString("txtIDaccess.ToolTip"))
        '
        'txtIDuse
        '
        Me.txtIDuse.AcceptsReturn = True
        Me.txtIDuse.Location = New System.Drawing.Point(11, 111)
        Me.txtIDuse.Multiline = True
        Me.txtIDuse.Name = "txtIDuse"
        Me.txtIDuse.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIDuse.Size = New System.Drawing.Size(450, 50)
        Me.txtIDuse.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtIDuse, resources.GetString("txtIDuse.ToolTip"))
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.txtDataSecDesc)
        Me.Panel4.Controls.Add(Me.Label55)
        Me.Panel4.Controls.Add(Me.cboxDataSecClass)
        Me.Panel4.Controls.Add(Me.Label53)
        Me.Panel4.Controls.Add(Me.txtDataSecSys)
        Me.Panel4.Controls.Add(Me.Label54)
        Me.Panel4.Controls.Add(Me.Label52)
        Me.Panel4.Location = New System.Drawing.Point(11, 225)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(497, 296)
        Me.Panel4.TabIndex = 19
        '
        'txtDataSecDesc
        '
        Me.txtDataSecDesc.Location = New System.Drawing.Point(16, 199)
        Me.txtDataSecDesc.Multiline = True
        Me.txtDataSecDesc.Name = "txtDataSecDesc"
        Me.txtDataSecDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDataSecDesc.Size = New System.Drawing.Size(450, 50)
        Me.txtDataSecDesc.TabIndex = 10
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(13, 180)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(200, 16)
        Me.Label55.TabIndex = 9
        Me.Label55.Text = "Security Handling Description"
        '
        'cboxDataSecClass
        '
        Me.cboxDataSecClass.Items.AddRange(New Object() {"Unclassified", "Sensitive", "Restricted", "Confidential", "Secret", "Top secret"})
        Me.cboxDataSecClass.Location = New System.Drawing.Point(16, 144)
        Me.cboxDataSecClass.Name = "cboxDataSecClass"
        Me.cboxDataSecClass.Size = New System.Drawing.Size(136, 21)
        Me.cboxDataSecClass.TabIndex = 8
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(13, 125)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(160, 16)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "Security Classification"
        '
        'txtDataSecSys
        '
        Me.txtDataSecSys.Location = New System.Drawing.Point(16, 57)
        Me.txtDataSecSys.Multiline = True
        Me.txtDataSecSys.Name = "txtDataSecSys"
        Me.txtDataSecSys.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDataSecSys.Size = New System.Drawing.Size(450, 50)
        Me.txtDataSecSys.TabIndex = 6
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(13, 38)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(184, 16)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "Security Classification System"
        '
        'Label52
        '
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(0, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(493, 23)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Security Information (optional)"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnDataContact
        '
        Me.btnDataContact.Image = My.Resources.Resources.file_edit_16x16
        Me.btnDataContact.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataContact.Location = New System.Drawing.Point(247, 189)
        Me.btnDataContact.Name = "btnDataContact"
        Me.btnDataContact.Size = New System.Drawing.Size(75, 23)
        Me.btnDataContact.TabIndex = 18
        Me.btnDataContact.Text = "Edit"
        '
        'txtDataContact
        '
        Me.txtDataContact.Location = New System.Drawing.Point(11, 191)
        Me.txtDataContact.Name = "txtDataContact"
        Me.txtDataContact.ReadOnly = True
        Me.txtDataContact.Size = New System.Drawing.Size(230, 20)
        Me.txtDataContact.TabIndex = 17
        Me.txtDataContact.TabStop = False
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(8, 174)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(136, 23)
        Me.Label51.TabIndex = 16
        Me.Label51.Text = "Point of Contact (optional)"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(125, 96)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(100, 23)
        Me.Label49.TabIndex = 15
        Me.Label49.Text = "(default is ""None"")"
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(8, 96)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(104, 23)
        Me.Label50.TabIndex = 13
        Me.Label50.Text = "Use Constraints"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(125, 12)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(100, 23)
        Me.Label48.TabIndex = 12
        Me.Label48.Text = "(default is ""None"")"
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(8, 12)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(120, 23)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "Access Constraints"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(521, 12)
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
        'frmTabAccess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(643, 533)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.txtIDaccess)
        Me.Controls.Add(Me.txtIDuse)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btnDataContact)
        Me.Controls.Add(Me.txtDataContact)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label47)
        Me.Name = "frmTabAccess"
        Me.Text = "Access"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIDaccess As System.Windows.Forms.TextBox
    Friend WithEvents txtIDuse As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtDataSecDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents cboxDataSecClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtDataSecSys As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents btnDataContact As System.Windows.Forms.Button
    Friend WithEvents txtDataContact As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
