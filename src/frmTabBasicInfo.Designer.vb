<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabBasicInfo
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtIDCiteAuth = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtIDCiteDate = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtIDCiteTitle = New System.Windows.Forms.TextBox
        Me.btnIDCite = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAbstract = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPurpose = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSupplInfo = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnlTimeType = New System.Windows.Forms.Panel
        Me.rdoTLocal = New System.Windows.Forms.RadioButton
        Me.rdoTGeol = New System.Windows.Forms.RadioButton
        Me.pnlTimeKind = New System.Windows.Forms.Panel
        Me.rdoTUnknown = New System.Windows.Forms.RadioButton
        Me.rdoTSingle = New System.Windows.Forms.RadioButton
        Me.rdoTRange = New System.Windows.Forms.RadioButton
        Me.rdoTMult = New System.Windows.Forms.RadioButton
        Me.lboxTime = New System.Windows.Forms.ListBox
        Me.btnAddTime = New System.Windows.Forms.Button
        Me.btnEditTime = New System.Windows.Forms.Button
        Me.btnDelTime = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboxCurRef = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lboxProg = New System.Windows.Forms.ListBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboxUpdate = New System.Windows.Forms.ComboBox
        Me.button_example = New System.Windows.Forms.Button
        Me.pnlTimeType.SuspendLayout()
        Me.pnlTimeKind.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Citation"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Originator"
        '
        'txtIDCiteAuth
        '
        Me.txtIDCiteAuth.Location = New System.Drawing.Point(90, 27)
        Me.txtIDCiteAuth.Name = "txtIDCiteAuth"
        Me.txtIDCiteAuth.ReadOnly = True
        Me.txtIDCiteAuth.Size = New System.Drawing.Size(300, 20)
        Me.txtIDCiteAuth.TabIndex = 3
        Me.txtIDCiteAuth.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(9, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Publication Date"
        '
        'txtIDCiteDate
        '
        Me.txtIDCiteDate.Location = New System.Drawing.Point(90, 50)
        Me.txtIDCiteDate.Name = "txtIDCiteDate"
        Me.txtIDCiteDate.ReadOnly = True
        Me.txtIDCiteDate.Size = New System.Drawing.Size(100, 20)
        Me.txtIDCiteDate.TabIndex = 5
        Me.txtIDCiteDate.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(9, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Title"
        '
        'txtIDCiteTitle
        '
        Me.txtIDCiteTitle.Location = New System.Drawing.Point(90, 73)
        Me.txtIDCiteTitle.Name = "txtIDCiteTitle"
        Me.txtIDCiteTitle.ReadOnly = True
        Me.txtIDCiteTitle.Size = New System.Drawing.Size(300, 20)
        Me.txtIDCiteTitle.TabIndex = 7
        Me.txtIDCiteTitle.TabStop = False
        '
        'btnIDCite
        '
        Me.btnIDCite.Image = My.Resources.Resources.file_edit_16x16
        Me.btnIDCite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIDCite.Location = New System.Drawing.Point(396, 71)
        Me.btnIDCite.Name = "btnIDCite"
        Me.btnIDCite.Size = New System.Drawing.Size(75, 23)
        Me.btnIDCite.TabIndex = 8
        Me.btnIDCite.Text = "Edit"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Abstract"
        '
        'txtAbstract
        '
        Me.txtAbstract.AcceptsReturn = True
        Me.txtAbstract.Location = New System.Drawing.Point(12, 118)
        Me.txtAbstract.Multiline = True
        Me.txtAbstract.Name = "txtAbstract"
        Me.txtAbstract.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAbstract.Size = New System.Drawing.Size(450, 50)
        Me.txtAbstract.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Purpose"
        '
        'txtPurpose
        '
        Me.txtPurpose.AcceptsReturn = True
        Me.txtPurpose.Location = New System.Drawing.Point(12, 190)
        Me.txtPurpose.Multiline = True
        Me.txtPurpose.Name = "txtPurpose"
        Me.txtPurpose.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPurpose.Size = New System.Drawing.Size(450, 50)
        Me.txtPurpose.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(9, 246)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(250, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Supplemental Information (optional)"
        '
        'txtSupplInfo
        '
        Me.txtSupplInfo.AcceptsReturn = True
        Me.txtSupplInfo.Location = New System.Drawing.Point(12, 262)
        Me.txtSupplInfo.Multiline = True
        Me.txtSupplInfo.Name = "txtSupplInfo"
        Me.txtSupplInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSupplInfo.Size = New System.Drawing.Size(450, 40)
        Me.txtSupplInfo.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 310)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 16)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Time Period of Content"
        '
        'pnlTimeType
        '
        Me.pnlTimeType.Controls.Add(Me.rdoTLocal)
        Me.pnlTimeType.Controls.Add(Me.rdoTGeol)
        Me.pnlTimeType.Location = New System.Drawing.Point(12, 326)
        Me.pnlTimeType.Name = "pnlTimeType"
        Me.pnlTimeType.Size = New System.Drawing.Size(450, 24)
        Me.pnlTimeType.TabIndex = 16
        '
        'rdoTLocal
        '
        Me.rdoTLocal.Checked = True
        Me.rdoTLocal.Location = New System.Drawing.Point(3, 3)
        Me.rdoTLocal.Name = "rdoTLocal"
        Me.rdoTLocal.Size = New System.Drawing.Size(90, 18)
        Me.rdoTLocal.TabIndex = 17
        Me.rdoTLocal.TabStop = True
        Me.rdoTLocal.Text = "Calendar"
        '
        'rdoTGeol
        '
        Me.rdoTGeol.Location = New System.Drawing.Point(100, 3)
        Me.rdoTGeol.Name = "rdoTGeol"
        Me.rdoTGeol.Size = New System.Drawing.Size(90, 18)
        Me.rdoTGeol.TabIndex = 18
        Me.rdoTGeol.Text = "Geologic"
        '
        'pnlTimeKind
        '
        Me.pnlTimeKind.Controls.Add(Me.rdoTUnknown)
        Me.pnlTimeKind.Controls.Add(Me.rdoTSingle)
        Me.pnlTimeKind.Controls.Add(Me.rdoTRange)
        Me.pnlTimeKind.Controls.Add(Me.rdoTMult)
        Me.pnlTimeKind.Location = New System.Drawing.Point(12, 352)
        Me.pnlTimeKind.Name = "pnlTimeKind"
        Me.pnlTimeKind.Size = New System.Drawing.Size(450, 24)
        Me.pnlTimeKind.TabIndex = 19
        '
        'rdoTUnknown
        '
        Me.rdoTUnknown.Checked = True
        Me.rdoTUnknown.Location = New System.Drawing.Point(3, 3)
        Me.rdoTUnknown.Name = "rdoTUnknown"
        Me.rdoTUnknown.Size = New System.Drawing.Size(90, 18)
        Me.rdoTUnknown.TabIndex = 20
        Me.rdoTUnknown.TabStop = True
        Me.rdoTUnknown.Text = "Unknown"
        '
        'rdoTSingle
        '
        Me.rdoTSingle.Location = New System.Drawing.Point(100, 3)
        Me.rdoTSingle.Name = "rdoTSingle"
        Me.rdoTSingle.Size = New System.Drawing.Size(90, 18)
        Me.rdoTSingle.TabIndex = 21
        Me.rdoTSingle.Text = "Single Date"
        '
        'rdoTRange
        '
        Me.rdoTRange.Location = New System.Drawing.Point(197, 3)
        Me.rdoTRange.Name = "rdoTRange"
        Me.rdoTRange.Size = New System.Drawing.Size(110, 18)
        Me.rdoTRange.TabIndex = 22
        Me.rdoTRange.Text = "Range of Dates"
        '
        'rdoTMult
        '
        Me.rdoTMult.Location = New System.Drawing.Point(314, 3)
        Me.rdoTMult.Name = "rdoTMult"
        Me.rdoTMult.Size = New System.Drawing.Size(110, 18)
        Me.rdoTMult.TabIndex = 23
        Me.rdoTMult.Text = "Multiple Dates"
        '
        'lboxTime
        '
        Me.lboxTime.Location = New System.Drawing.Point(12, 380)
        Me.lboxTime.Name = "lboxTime"
        Me.lboxTime.Size = New System.Drawing.Size(450, 43)
        Me.lboxTime.TabIndex = 24
        '
        'btnAddTime
        '
        Me.btnAddTime.Enabled = False
        Me.btnAddTime.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTime.Location = New System.Drawing.Point(225, 428)
        Me.btnAddTime.Name = "btnAddTime"
        Me.btnAddTime.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTime.TabIndex = 25
        Me.btnAddTime.Text = "Add"
        '
        'btnEditTime
        '
        Me.btnEditTime.Enabled = False
        Me.btnEditTime.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTime.Location = New System.Drawing.Point(306, 428)
        Me.btnEditTime.Name = "btnEditTime"
        Me.btnEditTime.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTime.TabIndex = 26
        Me.btnEditTime.Text = "Edit"
        '
        'btnDelTime
        '
        Me.btnDelTime.Enabled = False
        Me.btnDelTime.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelTime.Location = New System.Drawing.Point(387, 428)
        Me.btnDelTime.Name = "btnDelTime"
        Me.btnDelTime.Size = New System.Drawing.Size(75, 23)
        Me.btnDelTime.TabIndex = 27
        Me.btnDelTime.Text = "Delete"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 460)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 16)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Currentness Reference"
        '
        'cboxCurRef
        '
        Me.cboxCurRef.Items.AddRange(New Object() {"ground condition", "publication date"})
        Me.cboxCurRef.Location = New System.Drawing.Point(12, 476)
        Me.cboxCurRef.Name = "cboxCurRef"
        Me.cboxCurRef.Size = New System.Drawing.Size(200, 21)
        Me.cboxCurRef.TabIndex = 29
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(227, 460)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 16)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Progress"
        '
        'lboxProg
        '
        Me.lboxProg.Items.AddRange(New Object() {"Complete", "In work", "Planned"})
        Me.lboxProg.Location = New System.Drawing.Point(230, 476)
        Me.lboxProg.Name = "lboxProg"
        Me.lboxProg.Size = New System.Drawing.Size(100, 43)
        Me.lboxProg.TabIndex = 31
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(345, 460)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 16)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Update Frequency"
        '
        'cboxUpdate
        '
        Me.cboxUpdate.Items.AddRange(New Object() {"Continually", "Daily", "Weekly", "Monthly", "Annually", "Unknown", "As needed", "Irregular", "None planned"})
        Me.cboxUpdate.Location = New System.Drawing.Point(348, 476)
        Me.cboxUpdate.Name = "cboxUpdate"
        Me.cboxUpdate.Size = New System.Drawing.Size(150, 21)
        Me.cboxUpdate.TabIndex = 33
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(541, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 34
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmTabBasicInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(663, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.cboxUpdate)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lboxProg)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cboxCurRef)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnDelTime)
        Me.Controls.Add(Me.btnEditTime)
        Me.Controls.Add(Me.btnAddTime)
        Me.Controls.Add(Me.lboxTime)
        Me.Controls.Add(Me.pnlTimeKind)
        Me.Controls.Add(Me.pnlTimeType)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtSupplInfo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtPurpose)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtAbstract)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnIDCite)
        Me.Controls.Add(Me.txtIDCiteTitle)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtIDCiteDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtIDCiteAuth)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmTabBasicInfo"
        Me.Text = "Basic Information"
        Me.pnlTimeType.ResumeLayout(False)
        Me.pnlTimeKind.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIDCiteAuth As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIDCiteDate As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIDCiteTitle As System.Windows.Forms.TextBox
    Friend WithEvents btnIDCite As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAbstract As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPurpose As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSupplInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlTimeType As System.Windows.Forms.Panel
    Friend WithEvents rdoTLocal As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTGeol As System.Windows.Forms.RadioButton
    Friend WithEvents pnlTimeKind As System.Windows.Forms.Panel
    Friend WithEvents rdoTUnknown As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTSingle As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTRange As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTMult As System.Windows.Forms.RadioButton
    Friend WithEvents lboxTime As System.Windows.Forms.ListBox
    Friend WithEvents btnAddTime As System.Windows.Forms.Button
    Friend WithEvents btnEditTime As System.Windows.Forms.Button
    Friend WithEvents btnDelTime As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboxCurRef As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lboxProg As System.Windows.Forms.ListBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboxUpdate As System.Windows.Forms.ComboBox
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
