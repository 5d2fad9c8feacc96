<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDigitalForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtVNum = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtVDate = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSpec = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtContent = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDecomp = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSize = New System.Windows.Forms.TextBox
        Me.btnASCII = New System.Windows.Forms.Button
        Me.lblASCII = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lboxTrans = New System.Windows.Forms.ListBox
        Me.pnlType = New System.Windows.Forms.Panel
        Me.rdoOnline = New System.Windows.Forms.RadioButton
        Me.rdoOffline = New System.Windows.Forms.RadioButton
        Me.btnAddTrans = New System.Windows.Forms.Button
        Me.btnEditTrans = New System.Windows.Forms.Button
        Me.btnDelTrans = New System.Windows.Forms.Button
        Me.pnlOnline = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtNetwork = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtAccess = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtCompOS = New System.Windows.Forms.TextBox
        Me.pnlOffline = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtMedia = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDensity = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtDensUnits = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtRecFormat = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCompat = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.pnlType.SuspendLayout()
        Me.pnlOnline.SuspendLayout()
        Me.pnlOffline.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Format Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(190, 9)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(250, 20)
        Me.txtName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Version Number (optional)"
        '
        'txtVNum
        '
        Me.txtVNum.Location = New System.Drawing.Point(190, 37)
        Me.txtVNum.Name = "txtVNum"
        Me.txtVNum.Size = New System.Drawing.Size(120, 20)
        Me.txtVNum.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "or Version Date (optional)"
        '
        'txtVDate
        '
        Me.txtVDate.Location = New System.Drawing.Point(190, 65)
        Me.txtVDate.Name = "txtVDate"
        Me.txtVDate.Size = New System.Drawing.Size(120, 20)
        Me.txtVDate.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Format Specification (optional)"
        '
        'txtSpec
        '
        Me.txtSpec.AcceptsReturn = True
        Me.txtSpec.Location = New System.Drawing.Point(190, 93)
        Me.txtSpec.Multiline = True
        Me.txtSpec.Name = "txtSpec"
        Me.txtSpec.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSpec.Size = New System.Drawing.Size(430, 40)
        Me.txtSpec.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(170, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Format Content (optional)"
        '
        'txtContent
        '
        Me.txtContent.Location = New System.Drawing.Point(190, 139)
        Me.txtContent.Name = "txtContent"
        Me.txtContent.Size = New System.Drawing.Size(430, 20)
        Me.txtContent.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(170, 23)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Decompression (optional)"
        '
        'txtDecomp
        '
        Me.txtDecomp.Location = New System.Drawing.Point(190, 165)
        Me.txtDecomp.Name = "txtDecomp"
        Me.txtDecomp.Size = New System.Drawing.Size(430, 20)
        Me.txtDecomp.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 194)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 23)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Transfer Size, MB (optional)"
        '
        'txtSize
        '
        Me.txtSize.Location = New System.Drawing.Point(190, 191)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(80, 20)
        Me.txtSize.TabIndex = 13
        '
        'btnASCII
        '
        Me.btnASCII.Location = New System.Drawing.Point(12, 222)
        Me.btnASCII.Name = "btnASCII"
        Me.btnASCII.Size = New System.Drawing.Size(120, 23)
        Me.btnASCII.TabIndex = 14
        Me.btnASCII.Text = "ASCII Structure"
        '
        'lblASCII
        '
        Me.lblASCII.Location = New System.Drawing.Point(190, 227)
        Me.lblASCII.Name = "lblASCII"
        Me.lblASCII.Size = New System.Drawing.Size(300, 18)
        Me.lblASCII.TabIndex = 15
        Me.lblASCII.Text = "No ASCII structure"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 258)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(170, 23)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Transfer Options"
        '
        'lboxTrans
        '
        Me.lboxTrans.Location = New System.Drawing.Point(190, 255)
        Me.lboxTrans.Name = "lboxTrans"
        Me.lboxTrans.Size = New System.Drawing.Size(430, 43)
        Me.lboxTrans.TabIndex = 17
        '
        'pnlType
        '
        Me.pnlType.Controls.Add(Me.rdoOnline)
        Me.pnlType.Controls.Add(Me.rdoOffline)
        Me.pnlType.Location = New System.Drawing.Point(12, 304)
        Me.pnlType.Name = "pnlType"
        Me.pnlType.Size = New System.Drawing.Size(170, 24)
        Me.pnlType.TabIndex = 18
        '
        'rdoOnline
        '
        Me.rdoOnline.Location = New System.Drawing.Point(0, 0)
        Me.rdoOnline.Name = "rdoOnline"
        Me.rdoOnline.Size = New System.Drawing.Size(80, 24)
        Me.rdoOnline.TabIndex = 0
        Me.rdoOnline.Text = "Online"
        '
        'rdoOffline
        '
        Me.rdoOffline.Location = New System.Drawing.Point(84, 0)
        Me.rdoOffline.Name = "rdoOffline"
        Me.rdoOffline.Size = New System.Drawing.Size(80, 24)
        Me.rdoOffline.TabIndex = 1
        Me.rdoOffline.Text = "Offline"
        '
        'btnAddTrans
        '
        Me.btnAddTrans.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddTrans.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTrans.Location = New System.Drawing.Point(383, 304)
        Me.btnAddTrans.Name = "btnAddTrans"
        Me.btnAddTrans.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTrans.TabIndex = 19
        Me.btnAddTrans.Text = "Add"
        '
        'btnEditTrans
        '
        Me.btnEditTrans.Enabled = False
        Me.btnEditTrans.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditTrans.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTrans.Location = New System.Drawing.Point(464, 304)
        Me.btnEditTrans.Name = "btnEditTrans"
        Me.btnEditTrans.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTrans.TabIndex = 20
        Me.btnEditTrans.Text = "Replace"
        '
        'btnDelTrans
        '
        Me.btnDelTrans.Enabled = False
        Me.btnDelTrans.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelTrans.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelTrans.Location = New System.Drawing.Point(545, 304)
        Me.btnDelTrans.Name = "btnDelTrans"
        Me.btnDelTrans.Size = New System.Drawing.Size(75, 23)
        Me.btnDelTrans.TabIndex = 21
        Me.btnDelTrans.Text = "Delete"
        '
        'pnlOnline
        '
        Me.pnlOnline.Controls.Add(Me.Label9)
        Me.pnlOnline.Controls.Add(Me.txtNetwork)
        Me.pnlOnline.Controls.Add(Me.Label10)
        Me.pnlOnline.Controls.Add(Me.txtAccess)
        Me.pnlOnline.Controls.Add(Me.Label11)
        Me.pnlOnline.Controls.Add(Me.txtCompOS)
        Me.pnlOnline.Location = New System.Drawing.Point(0, 334)
        Me.pnlOnline.Name = "pnlOnline"
        Me.pnlOnline.Size = New System.Drawing.Size(632, 160)
        Me.pnlOnline.TabIndex = 22
        Me.pnlOnline.Visible = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(170, 30)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Network Resource Names (one a line)"
        '
        'txtNetwork
        '
        Me.txtNetwork.AcceptsReturn = True
        Me.txtNetwork.Location = New System.Drawing.Point(190, 0)
        Me.txtNetwork.Multiline = True
        Me.txtNetwork.Name = "txtNetwork"
        Me.txtNetwork.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNetwork.Size = New System.Drawing.Size(430, 60)
        Me.txtNetwork.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(170, 23)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Access Instructions (optional)"
        '
        'txtAccess
        '
        Me.txtAccess.AcceptsReturn = True
        Me.txtAccess.Location = New System.Drawing.Point(190, 66)
        Me.txtAccess.Multiline = True
        Me.txtAccess.Name = "txtAccess"
        Me.txtAccess.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAccess.Size = New System.Drawing.Size(430, 40)
        Me.txtAccess.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 115)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(170, 30)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Computer and Operating System (optional)"
        '
        'txtCompOS
        '
        Me.txtCompOS.AcceptsReturn = True
        Me.txtCompOS.Location = New System.Drawing.Point(190, 112)
        Me.txtCompOS.Multiline = True
        Me.txtCompOS.Name = "txtCompOS"
        Me.txtCompOS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCompOS.Size = New System.Drawing.Size(430, 40)
        Me.txtCompOS.TabIndex = 5
        '
        'pnlOffline
        '
        Me.pnlOffline.Controls.Add(Me.Label12)
        Me.pnlOffline.Controls.Add(Me.txtMedia)
        Me.pnlOffline.Controls.Add(Me.Label13)
        Me.pnlOffline.Controls.Add(Me.txtDensity)
        Me.pnlOffline.Controls.Add(Me.Label14)
        Me.pnlOffline.Controls.Add(Me.txtDensUnits)
        Me.pnlOffline.Controls.Add(Me.Label15)
        Me.pnlOffline.Controls.Add(Me.txtRecFormat)
        Me.pnlOffline.Controls.Add(Me.Label16)
        Me.pnlOffline.Controls.Add(Me.txtCompat)
        Me.pnlOffline.Location = New System.Drawing.Point(0, 334)
        Me.pnlOffline.Name = "pnlOffline"
        Me.pnlOffline.Size = New System.Drawing.Size(632, 170)
        Me.pnlOffline.TabIndex = 23
        Me.pnlOffline.Visible = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(170, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Offline Media"
        '
        'txtMedia
        '
        Me.txtMedia.Location = New System.Drawing.Point(190, 0)
        Me.txtMedia.Name = "txtMedia"
        Me.txtMedia.Size = New System.Drawing.Size(430, 20)
        Me.txtMedia.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(170, 30)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Recording Densities (one a line, optional)"
        '
        'txtDensity
        '
        Me.txtDensity.AcceptsReturn = True
        Me.txtDensity.Location = New System.Drawing.Point(190, 26)
        Me.txtDensity.Multiline = True
        Me.txtDensity.Name = "txtDensity"
        Me.txtDensity.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDensity.Size = New System.Drawing.Size(200, 40)
        Me.txtDensity.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(170, 23)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Density Units (optional)"
        '
        'txtDensUnits
        '
        Me.txtDensUnits.Location = New System.Drawing.Point(190, 72)
        Me.txtDensUnits.Name = "txtDensUnits"
        Me.txtDensUnits.Size = New System.Drawing.Size(200, 20)
        Me.txtDensUnits.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(12, 101)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(170, 30)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Recording Formats (one a line, optional)"
        '
        'txtRecFormat
        '
        Me.txtRecFormat.AcceptsReturn = True
        Me.txtRecFormat.Location = New System.Drawing.Point(190, 98)
        Me.txtRecFormat.Multiline = True
        Me.txtRecFormat.Name = "txtRecFormat"
        Me.txtRecFormat.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRecFormat.Size = New System.Drawing.Size(430, 40)
        Me.txtRecFormat.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(12, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(170, 23)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Compatibility (optional)"
        '
        'txtCompat
        '
        Me.txtCompat.Location = New System.Drawing.Point(190, 144)
        Me.txtCompat.Name = "txtCompat"
        Me.txtCompat.Size = New System.Drawing.Size(430, 20)
        Me.txtCompat.TabIndex = 9
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(464, 515)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 24
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(545, 515)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmDigitalForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(632, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pnlOffline)
        Me.Controls.Add(Me.pnlOnline)
        Me.Controls.Add(Me.btnDelTrans)
        Me.Controls.Add(Me.btnEditTrans)
        Me.Controls.Add(Me.btnAddTrans)
        Me.Controls.Add(Me.pnlType)
        Me.Controls.Add(Me.lboxTrans)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblASCII)
        Me.Controls.Add(Me.btnASCII)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtDecomp)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtContent)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSpec)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtVDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtVNum)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmDigitalForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Digital Form"
        Me.pnlType.ResumeLayout(False)
        Me.pnlType.PerformLayout()
        Me.pnlOnline.ResumeLayout(False)
        Me.pnlOnline.PerformLayout()
        Me.pnlOffline.ResumeLayout(False)
        Me.pnlOffline.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVNum As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtVDate As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSpec As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtContent As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDecomp As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSize As System.Windows.Forms.TextBox
    Friend WithEvents btnASCII As System.Windows.Forms.Button
    Friend WithEvents lblASCII As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lboxTrans As System.Windows.Forms.ListBox
    Friend WithEvents pnlType As System.Windows.Forms.Panel
    Friend WithEvents rdoOnline As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOffline As System.Windows.Forms.RadioButton
    Friend WithEvents btnAddTrans As System.Windows.Forms.Button
    Friend WithEvents btnEditTrans As System.Windows.Forms.Button
    Friend WithEvents btnDelTrans As System.Windows.Forms.Button
    Friend WithEvents pnlOnline As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNetwork As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAccess As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCompOS As System.Windows.Forms.TextBox
    Friend WithEvents pnlOffline As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtMedia As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDensity As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtDensUnits As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtRecFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCompat As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
