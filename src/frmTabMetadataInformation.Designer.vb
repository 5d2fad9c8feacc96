<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabMetadataInformation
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
        Me.chkFRevDate = New System.Windows.Forms.CheckBox
        Me.chkRevDate = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.btnMRedit = New System.Windows.Forms.Button
        Me.txtMRcontact = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cboxStdVer = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.cboxStdName = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.dtPick1 = New System.Windows.Forms.DateTimePicker
        Me.Label19 = New System.Windows.Forms.Label
        Me.dtPick2 = New System.Windows.Forms.DateTimePicker
        Me.Label24 = New System.Windows.Forms.Label
        Me.dtPick3 = New System.Windows.Forms.DateTimePicker
        Me.Label25 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'chkFRevDate
        '
        Me.chkFRevDate.Location = New System.Drawing.Point(203, 273)
        Me.chkFRevDate.Name = "chkFRevDate"
        Me.chkFRevDate.Size = New System.Drawing.Size(24, 24)
        Me.chkFRevDate.TabIndex = 7
        '
        'chkRevDate
        '
        Me.chkRevDate.Location = New System.Drawing.Point(203, 231)
        Me.chkRevDate.Name = "chkRevDate"
        Me.chkRevDate.Size = New System.Drawing.Size(24, 24)
        Me.chkRevDate.TabIndex = 5
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(14, 276)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(172, 33)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "Metadata Future Review Date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(optional)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 234)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(174, 42)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Metadata Review Date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(optional)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMRedit
        '
        Me.btnMRedit.Image = Global.MetaDoc.My.Resources.Resources.file_edit_16x16
        Me.btnMRedit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMRedit.Location = New System.Drawing.Point(439, 188)
        Me.btnMRedit.Name = "btnMRedit"
        Me.btnMRedit.Size = New System.Drawing.Size(75, 23)
        Me.btnMRedit.TabIndex = 4
        Me.btnMRedit.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.btnMRedit, "Contact information about the person and organization that created the metadata.")
        '
        'txtMRcontact
        '
        Me.txtMRcontact.Location = New System.Drawing.Point(203, 190)
        Me.txtMRcontact.Name = "txtMRcontact"
        Me.txtMRcontact.ReadOnly = True
        Me.txtMRcontact.Size = New System.Drawing.Size(230, 20)
        Me.txtMRcontact.TabIndex = 29
        Me.txtMRcontact.TabStop = False
        Me.ToolTip1.SetToolTip(Me.txtMRcontact, "Contact information about the person and organization that created the metadata.")
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(12, 193)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 23)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Metadata Contact:"
        '
        'cboxStdVer
        '
        Me.cboxStdVer.Items.AddRange(New Object() {"FGDC-STD-001.1-1999", "FGDC-STD-001-1998"})
        Me.cboxStdVer.Location = New System.Drawing.Point(203, 108)
        Me.cboxStdVer.Name = "cboxStdVer"
        Me.cboxStdVer.Size = New System.Drawing.Size(168, 21)
        Me.cboxStdVer.TabIndex = 2
        Me.cboxStdVer.Text = "FGDC-STD-001.1-1999"
        Me.ToolTip1.SetToolTip(Me.cboxStdVer, "1999 = Biological" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1998 = Plain spatial data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(type in your own if need" & _
                "ed)")
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(12, 111)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(128, 23)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Version of Standard:"
        '
        'cboxStdName
        '
        Me.cboxStdName.Items.AddRange(New Object() {"FGDC Biological Data Profile of the Content Standard for Digital Geospatial Metadat" & _
                    "a", "Content Standard for National Biological Information Infrastructure Metadat" & _
                    "a", "FGDC Content Standard for Digital Geospatial Metadata"})
        Me.cboxStdName.Location = New System.Drawing.Point(203, 75)
        Me.cboxStdName.Name = "cboxStdName"
        Me.cboxStdName.Size = New System.Drawing.Size(440, 21)
        Me.cboxStdName.TabIndex = 1
        Me.cboxStdName.Text = "FGDC Biological Data Profile of the Content Standard for Digital Geospatial Metad" & _
            "ata"
        Me.ToolTip1.SetToolTip(Me.cboxStdName, "" & Global.Microsoft.VisualBasic.ChrW(34) & "FGDC Biological" & Global.Microsoft.VisualBasic.ChrW(34) & " is default" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(34) & "National Biological" & Global.Microsoft.VisualBasic.ChrW(34) & " is alternate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(34) & "FG" & _
                "DC Content" & Global.Microsoft.VisualBasic.ChrW(34) & " is for plain spatial data")
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(12, 78)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(174, 23)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Metadata Standard’s Name:"
        '
        'dtPick1
        '
        Me.dtPick1.Location = New System.Drawing.Point(203, 148)
        Me.dtPick1.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.dtPick1.Name = "dtPick1"
        Me.dtPick1.Size = New System.Drawing.Size(200, 20)
        Me.dtPick1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.dtPick1, "The date on which the metadata was created or last updated.")
        Me.dtPick1.Value = New Date(2003, 11, 6, 0, 0, 0, 0)
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(12, 147)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(203, 23)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Metadata Creation/Update Date:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtPick2
        '
        Me.dtPick2.Enabled = False
        Me.dtPick2.Location = New System.Drawing.Point(218, 232)
        Me.dtPick2.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.dtPick2.Name = "dtPick2"
        Me.dtPick2.Size = New System.Drawing.Size(200, 20)
        Me.dtPick2.TabIndex = 6
        Me.dtPick2.Value = New Date(2003, 11, 14, 0, 0, 0, 0)
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(424, 232)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(183, 23)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "(date later than Creation/Update)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtPick3
        '
        Me.dtPick3.Enabled = False
        Me.dtPick3.Location = New System.Drawing.Point(218, 274)
        Me.dtPick3.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.dtPick3.Name = "dtPick3"
        Me.dtPick3.Size = New System.Drawing.Size(200, 20)
        Me.dtPick3.TabIndex = 8
        Me.dtPick3.Value = New Date(2003, 11, 6, 0, 0, 0, 0)
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(424, 279)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(183, 23)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "(date later than Metadata Review)"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = Global.MetaDoc.My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(578, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 37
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
        'frmTabMetadataInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(700, 529)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.btnMRedit)
        Me.Controls.Add(Me.txtMRcontact)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cboxStdVer)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cboxStdName)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.dtPick1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.dtPick2)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.dtPick3)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.chkRevDate)
        Me.Controls.Add(Me.chkFRevDate)
        Me.Name = "frmTabMetadataInformation"
        Me.Text = "Metadata Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkFRevDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkRevDate As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnMRedit As System.Windows.Forms.Button
    Friend WithEvents txtMRcontact As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboxStdVer As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cboxStdName As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents dtPick1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dtPick2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dtPick3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
