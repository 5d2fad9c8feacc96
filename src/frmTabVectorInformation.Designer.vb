<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabVectorInformation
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
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.cboxVPF = New System.Windows.Forms.ComboBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.btnDelTerm = New System.Windows.Forms.Button
        Me.btnEditTerm = New System.Windows.Forms.Button
        Me.btnAddTerm = New System.Windows.Forms.Button
        Me.lboxTerms = New System.Windows.Forms.ListBox
        Me.lblSDTS = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.rdoVPF = New System.Windows.Forms.RadioButton
        Me.rdoSDTS = New System.Windows.Forms.RadioButton
        Me.rdoNoDesc = New System.Windows.Forms.RadioButton
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.lblVector = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.Panel12.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Panel15)
        Me.Panel12.Controls.Add(Me.Panel14)
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Controls.Add(Me.Label78)
        Me.Panel12.Location = New System.Drawing.Point(12, 66)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(579, 304)
        Me.Panel12.TabIndex = 3
        Me.Panel12.Visible = False
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.cboxVPF)
        Me.Panel15.Controls.Add(Me.Label81)
        Me.Panel15.Location = New System.Drawing.Point(16, 231)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(542, 56)
        Me.Panel15.TabIndex = 8
        '
        'cboxVPF
        '
        Me.cboxVPF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxVPF.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cboxVPF.Location = New System.Drawing.Point(160, 7)
        Me.cboxVPF.Name = "cboxVPF"
        Me.cboxVPF.Size = New System.Drawing.Size(104, 21)
        Me.cboxVPF.TabIndex = 3
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(8, 10)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(128, 23)
        Me.Label81.TabIndex = 2
        Me.Label81.Text = "VPF Topology Level"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.btnDelTerm)
        Me.Panel14.Controls.Add(Me.btnEditTerm)
        Me.Panel14.Controls.Add(Me.btnAddTerm)
        Me.Panel14.Controls.Add(Me.lboxTerms)
        Me.Panel14.Controls.Add(Me.lblSDTS)
        Me.Panel14.Location = New System.Drawing.Point(16, 97)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(542, 128)
        Me.Panel14.TabIndex = 7
        '
        'btnDelTerm
        '
        Me.btnDelTerm.Enabled = False
        Me.btnDelTerm.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelTerm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelTerm.Location = New System.Drawing.Point(445, 96)
        Me.btnDelTerm.Name = "btnDelTerm"
        Me.btnDelTerm.Size = New System.Drawing.Size(75, 23)
        Me.btnDelTerm.TabIndex = 11
        Me.btnDelTerm.Text = "Delete"
        '
        'btnEditTerm
        '
        Me.btnEditTerm.Enabled = False
        Me.btnEditTerm.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditTerm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTerm.Location = New System.Drawing.Point(366, 96)
        Me.btnEditTerm.Name = "btnEditTerm"
        Me.btnEditTerm.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTerm.TabIndex = 10
        Me.btnEditTerm.Text = "Edit"
        '
        'btnAddTerm
        '
        Me.btnAddTerm.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddTerm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTerm.Location = New System.Drawing.Point(285, 96)
        Me.btnAddTerm.Name = "btnAddTerm"
        Me.btnAddTerm.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTerm.TabIndex = 9
        Me.btnAddTerm.Text = "Add"
        '
        'lboxTerms
        '
        Me.lboxTerms.Location = New System.Drawing.Point(160, 8)
        Me.lboxTerms.Name = "lboxTerms"
        Me.lboxTerms.Size = New System.Drawing.Size(360, 82)
        Me.lboxTerms.TabIndex = 8
        '
        'lblSDTS
        '
        Me.lblSDTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSDTS.Location = New System.Drawing.Point(8, 8)
        Me.lblSDTS.Name = "lblSDTS"
        Me.lblSDTS.Size = New System.Drawing.Size(152, 23)
        Me.lblSDTS.TabIndex = 7
        Me.lblSDTS.Text = "SDTS Terms Descriptions"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.rdoVPF)
        Me.Panel13.Controls.Add(Me.rdoSDTS)
        Me.Panel13.Controls.Add(Me.rdoNoDesc)
        Me.Panel13.Controls.Add(Me.Label79)
        Me.Panel13.Location = New System.Drawing.Point(16, 40)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(542, 40)
        Me.Panel13.TabIndex = 1
        '
        'rdoVPF
        '
        Me.rdoVPF.Location = New System.Drawing.Point(364, 6)
        Me.rdoVPF.Name = "rdoVPF"
        Me.rdoVPF.Size = New System.Drawing.Size(80, 24)
        Me.rdoVPF.TabIndex = 3
        Me.rdoVPF.Text = "VPF terms"
        '
        'rdoSDTS
        '
        Me.rdoSDTS.Location = New System.Drawing.Point(270, 8)
        Me.rdoSDTS.Name = "rdoSDTS"
        Me.rdoSDTS.Size = New System.Drawing.Size(88, 24)
        Me.rdoSDTS.TabIndex = 2
        Me.rdoSDTS.Text = "SDTS terms"
        '
        'rdoNoDesc
        '
        Me.rdoNoDesc.Checked = True
        Me.rdoNoDesc.Location = New System.Drawing.Point(160, 8)
        Me.rdoNoDesc.Name = "rdoNoDesc"
        Me.rdoNoDesc.Size = New System.Drawing.Size(104, 24)
        Me.rdoNoDesc.TabIndex = 1
        Me.rdoNoDesc.TabStop = True
        Me.rdoNoDesc.Text = "No description"
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(8, 12)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(152, 20)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Objects are described using:"
        '
        'Label78
        '
        Me.Label78.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(0, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(579, 23)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Point and Vector Object Information"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVector
        '
        Me.lblVector.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVector.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVector.Location = New System.Drawing.Point(218, 9)
        Me.lblVector.Name = "lblVector"
        Me.lblVector.Size = New System.Drawing.Size(296, 40)
        Me.lblVector.TabIndex = 2
        Me.lblVector.Text = "Not Applicable Unless ""Point"" or ""Vector"" Chosen as Direct Spatial Reference Metho" & _
            "d"
        Me.lblVector.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(564, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 21
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmTabVectorInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(686, 529)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.lblVector)
        Me.Name = "frmTabVectorInformation"
        Me.Text = "Vector Information"
        Me.Panel12.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents cboxVPF As System.Windows.Forms.ComboBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents btnDelTerm As System.Windows.Forms.Button
    Friend WithEvents btnEditTerm As System.Windows.Forms.Button
    Friend WithEvents btnAddTerm As System.Windows.Forms.Button
    Friend WithEvents lboxTerms As System.Windows.Forms.ListBox
    Friend WithEvents lblSDTS As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents rdoVPF As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSDTS As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNoDesc As System.Windows.Forms.RadioButton
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents lblVector As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
