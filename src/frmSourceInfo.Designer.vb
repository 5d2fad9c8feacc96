<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSourceInfo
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSourceCite = New System.Windows.Forms.TextBox
        Me.btnSourceCite = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtScale = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboxMedia = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlTimeType = New System.Windows.Forms.Panel
        Me.rdoTLocal = New System.Windows.Forms.RadioButton
        Me.rdoTGeol = New System.Windows.Forms.RadioButton
        Me.pnlTimeKind = New System.Windows.Forms.Panel
        Me.rdoTSingle = New System.Windows.Forms.RadioButton
        Me.rdoTRange = New System.Windows.Forms.RadioButton
        Me.rdoTMult = New System.Windows.Forms.RadioButton
        Me.lboxTime = New System.Windows.Forms.ListBox
        Me.btnAddTime = New System.Windows.Forms.Button
        Me.btnEditTime = New System.Windows.Forms.Button
        Me.btnDelTime = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboxCurrent = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCiteAbbrv = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtContrib = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.button_example = New System.Windows.Forms.Button
        Me.pnlTimeType.SuspendLayout()
        Me.pnlTimeKind.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Source Citation"
        '
        'txtSourceCite
        '
        Me.txtSourceCite.Location = New System.Drawing.Point(15, 27)
        Me.txtSourceCite.Name = "txtSourceCite"
        Me.txtSourceCite.ReadOnly = True
        Me.txtSourceCite.Size = New System.Drawing.Size(250, 20)
        Me.txtSourceCite.TabIndex = 2
        Me.txtSourceCite.TabStop = False
        '
        'btnSourceCite
        '
        Me.btnSourceCite.Image = My.Resources.Resources.file_edit_16x16
        Me.btnSourceCite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSourceCite.Location = New System.Drawing.Point(271, 25)
        Me.btnSourceCite.Name = "btnSourceCite"
        Me.btnSourceCite.Size = New System.Drawing.Size(75, 23)
        Me.btnSourceCite.TabIndex = 3
        Me.btnSourceCite.Text = "Edit"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Source Scale Denominator (optional)"
        '
        'txtScale
        '
        Me.txtScale.Location = New System.Drawing.Point(15, 71)
        Me.txtScale.Name = "txtScale"
        Me.txtScale.Size = New System.Drawing.Size(120, 20)
        Me.txtScale.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(240, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Type of Source Media"
        '
        'cboxMedia
        '
        Me.cboxMedia.Items.AddRange(New Object() {"paper", "stable-base material", "microfiche", "microfilm", "audiocassette", "chart", "filmstrip", "transparency", "videocassette", "videodisc", "videotape", "physical model", "computer program", "disc", "cartridge tape", "magnetic tape", "online", "CD-ROM", "electronic bulletin board", "electronic mail system"})
        Me.cboxMedia.Location = New System.Drawing.Point(243, 71)
        Me.cboxMedia.Name = "cboxMedia"
        Me.cboxMedia.Size = New System.Drawing.Size(225, 21)
        Me.cboxMedia.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Source Time Period of Content"
        '
        'pnlTimeType
        '
        Me.pnlTimeType.Controls.Add(Me.rdoTLocal)
        Me.pnlTimeType.Controls.Add(Me.rdoTGeol)
        Me.pnlTimeType.Location = New System.Drawing.Point(15, 115)
        Me.pnlTimeType.Name = "pnlTimeType"
        Me.pnlTimeType.Size = New System.Drawing.Size(453, 24)
        Me.pnlTimeType.TabIndex = 9
        '
        'rdoTLocal
        '
        Me.rdoTLocal.Checked = True
        Me.rdoTLocal.Location = New System.Drawing.Point(3, 3)
        Me.rdoTLocal.Name = "rdoTLocal"
        Me.rdoTLocal.Size = New System.Drawing.Size(90, 18)
        Me.rdoTLocal.TabIndex = 10
        Me.rdoTLocal.TabStop = True
        Me.rdoTLocal.Text = "Calendar"
        '
        'rdoTGeol
        '
        Me.rdoTGeol.Location = New System.Drawing.Point(100, 3)
        Me.rdoTGeol.Name = "rdoTGeol"
        Me.rdoTGeol.Size = New System.Drawing.Size(90, 18)
        Me.rdoTGeol.TabIndex = 11
        Me.rdoTGeol.Text = "Geologic"
        '
        'pnlTimeKind
        '
        Me.pnlTimeKind.Controls.Add(Me.rdoTSingle)
        Me.pnlTimeKind.Controls.Add(Me.rdoTRange)
        Me.pnlTimeKind.Controls.Add(Me.rdoTMult)
        Me.pnlTimeKind.Location = New System.Drawing.Point(15, 141)
        Me.pnlTimeKind.Name = "pnlTimeKind"
        Me.pnlTimeKind.Size = New System.Drawing.Size(453, 24)
        Me.pnlTimeKind.TabIndex = 12
        '
        'rdoTSingle
        '
        Me.rdoTSingle.Location = New System.Drawing.Point(3, 3)
        Me.rdoTSingle.Name = "rdoTSingle"
        Me.rdoTSingle.Size = New System.Drawing.Size(90, 18)
        Me.rdoTSingle.TabIndex = 13
        Me.rdoTSingle.Text = "Single Date"
        '
        'rdoTRange
        '
        Me.rdoTRange.Checked = True
        Me.rdoTRange.Location = New System.Drawing.Point(100, 3)
        Me.rdoTRange.Name = "rdoTRange"
        Me.rdoTRange.Size = New System.Drawing.Size(110, 18)
        Me.rdoTRange.TabIndex = 14
        Me.rdoTRange.TabStop = True
        Me.rdoTRange.Text = "Range of Dates"
        '
        'rdoTMult
        '
        Me.rdoTMult.Location = New System.Drawing.Point(217, 3)
        Me.rdoTMult.Name = "rdoTMult"
        Me.rdoTMult.Size = New System.Drawing.Size(110, 18)
        Me.rdoTMult.TabIndex = 15
        Me.rdoTMult.Text = "Multiple Dates"
        '
        'lboxTime
        '
        Me.lboxTime.Location = New System.Drawing.Point(15, 169)
        Me.lboxTime.Name = "lboxTime"
        Me.lboxTime.Size = New System.Drawing.Size(453, 43)
        Me.lboxTime.TabIndex = 16
        '
        'btnAddTime
        '
        Me.btnAddTime.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTime.Location = New System.Drawing.Point(231, 217)
        Me.btnAddTime.Name = "btnAddTime"
        Me.btnAddTime.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTime.TabIndex = 17
        Me.btnAddTime.Text = "Add"
        '
        'btnEditTime
        '
        Me.btnEditTime.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTime.Location = New System.Drawing.Point(312, 217)
        Me.btnEditTime.Name = "btnEditTime"
        Me.btnEditTime.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTime.TabIndex = 18
        Me.btnEditTime.Text = "Edit"
        '
        'btnDelTime
        '
        Me.btnDelTime.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelTime.Location = New System.Drawing.Point(393, 217)
        Me.btnDelTime.Name = "btnDelTime"
        Me.btnDelTime.Size = New System.Drawing.Size(75, 23)
        Me.btnDelTime.TabIndex = 19
        Me.btnDelTime.Text = "Delete"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 247)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(220, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Source Currentness Reference"
        '
        'cboxCurrent
        '
        Me.cboxCurrent.Items.AddRange(New Object() {"ground condition", "publication date"})
        Me.cboxCurrent.Location = New System.Drawing.Point(15, 263)
        Me.cboxCurrent.Name = "cboxCurrent"
        Me.cboxCurrent.Size = New System.Drawing.Size(200, 21)
        Me.cboxCurrent.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(240, 247)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(220, 16)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Source Citation Abbreviation"
        '
        'txtCiteAbbrv
        '
        Me.txtCiteAbbrv.Location = New System.Drawing.Point(243, 263)
        Me.txtCiteAbbrv.Name = "txtCiteAbbrv"
        Me.txtCiteAbbrv.Size = New System.Drawing.Size(225, 20)
        Me.txtCiteAbbrv.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 291)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 16)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Source Contribution"
        '
        'txtContrib
        '
        Me.txtContrib.AcceptsReturn = True
        Me.txtContrib.Location = New System.Drawing.Point(15, 307)
        Me.txtContrib.Multiline = True
        Me.txtContrib.Name = "txtContrib"
        Me.txtContrib.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContrib.Size = New System.Drawing.Size(453, 60)
        Me.txtContrib.TabIndex = 25
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(312, 377)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 26
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(393, 377)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 27
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(358, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 28
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmSourceInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 410)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtContrib)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtCiteAbbrv)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboxCurrent)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnDelTime)
        Me.Controls.Add(Me.btnEditTime)
        Me.Controls.Add(Me.btnAddTime)
        Me.Controls.Add(Me.lboxTime)
        Me.Controls.Add(Me.pnlTimeKind)
        Me.Controls.Add(Me.pnlTimeType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboxMedia)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtScale)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSourceCite)
        Me.Controls.Add(Me.txtSourceCite)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmSourceInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Source Information"
        Me.pnlTimeType.ResumeLayout(False)
        Me.pnlTimeKind.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSourceCite As System.Windows.Forms.TextBox
    Friend WithEvents btnSourceCite As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtScale As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboxMedia As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlTimeType As System.Windows.Forms.Panel
    Friend WithEvents rdoTLocal As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTGeol As System.Windows.Forms.RadioButton
    Friend WithEvents pnlTimeKind As System.Windows.Forms.Panel
    Friend WithEvents rdoTSingle As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTRange As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTMult As System.Windows.Forms.RadioButton
    Friend WithEvents lboxTime As System.Windows.Forms.ListBox
    Friend WithEvents btnAddTime As System.Windows.Forms.Button
    Friend WithEvents btnEditTime As System.Windows.Forms.Button
    Friend WithEvents btnDelTime As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboxCurrent As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCiteAbbrv As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtContrib As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
