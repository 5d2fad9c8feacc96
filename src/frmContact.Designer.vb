<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContact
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
        Me.grpPrimary = New System.Windows.Forms.GroupBox
        Me.rdoPerson = New System.Windows.Forms.RadioButton
        Me.rdoOrganization = New System.Windows.Forms.RadioButton
        Me.tabContact = New System.Windows.Forms.TabControl
        Me.tabPerson = New System.Windows.Forms.TabPage
        Me.tabOrganization = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPerson = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtOrganization = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPosition = New System.Windows.Forms.TextBox
        Me.grpAddress = New System.Windows.Forms.GroupBox
        Me.lboxAddress = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboxAddrType = New System.Windows.Forms.ComboBox
        Me.btnAddrAdd = New System.Windows.Forms.Button
        Me.btnAddrUpdate = New System.Windows.Forms.Button
        Me.btnAddrDelete = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPostal = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtCountry = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtVoice = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtTDD = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtHours = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtInstructions = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpPrimary.SuspendLayout()
        Me.tabContact.SuspendLayout()
        Me.tabPerson.SuspendLayout()
        Me.tabOrganization.SuspendLayout()
        Me.grpAddress.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpPrimary
        '
        Me.grpPrimary.Controls.Add(Me.rdoPerson)
        Me.grpPrimary.Controls.Add(Me.rdoOrganization)
        Me.grpPrimary.Location = New System.Drawing.Point(12, 6)
        Me.grpPrimary.Name = "grpPrimary"
        Me.grpPrimary.Size = New System.Drawing.Size(496, 44)
        Me.grpPrimary.TabIndex = 0
        Me.grpPrimary.Text = "Primary contact"
        '
        'rdoPerson
        '
        Me.rdoPerson.Checked = True
        Me.rdoPerson.Location = New System.Drawing.Point(12, 17)
        Me.rdoPerson.Name = "rdoPerson"
        Me.rdoPerson.Size = New System.Drawing.Size(100, 20)
        Me.rdoPerson.TabIndex = 0
        Me.rdoPerson.TabStop = True
        Me.rdoPerson.Text = "Person"
        '
        'rdoOrganization
        '
        Me.rdoOrganization.Location = New System.Drawing.Point(130, 17)
        Me.rdoOrganization.Name = "rdoOrganization"
        Me.rdoOrganization.Size = New System.Drawing.Size(120, 20)
        Me.rdoOrganization.TabIndex = 1
        Me.rdoOrganization.Text = "Organization"
        '
        'tabContact
        '
        Me.tabContact.Controls.Add(Me.tabPerson)
        Me.tabContact.Controls.Add(Me.tabOrganization)
        Me.tabContact.Location = New System.Drawing.Point(12, 56)
        Me.tabContact.Name = "tabContact"
        Me.tabContact.SelectedIndex = 0
        Me.tabContact.Size = New System.Drawing.Size(496, 62)
        Me.tabContact.TabIndex = 1
        '
        'tabPerson
        '
        Me.tabPerson.Controls.Add(Me.Label1)
        Me.tabPerson.Controls.Add(Me.txtPerson)
        Me.tabPerson.Location = New System.Drawing.Point(4, 22)
        Me.tabPerson.Name = "tabPerson"
        Me.tabPerson.Size = New System.Drawing.Size(488, 36)
        Me.tabPerson.TabIndex = 0
        Me.tabPerson.Text = "Person"
        Me.tabPerson.UseVisualStyleBackColor = True
        '
        'tabOrganization
        '
        Me.tabOrganization.Controls.Add(Me.Label2)
        Me.tabOrganization.Controls.Add(Me.txtOrganization)
        Me.tabOrganization.Location = New System.Drawing.Point(4, 22)
        Me.tabOrganization.Name = "tabOrganization"
        Me.tabOrganization.Size = New System.Drawing.Size(488, 36)
        Me.tabOrganization.TabIndex = 1
        Me.tabOrganization.Text = "Organization"
        Me.tabOrganization.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Person"
        '
        'txtPerson
        '
        Me.txtPerson.Location = New System.Drawing.Point(92, 6)
        Me.txtPerson.Name = "txtPerson"
        Me.txtPerson.Size = New System.Drawing.Size(384, 20)
        Me.txtPerson.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Organization"
        '
        'txtOrganization
        '
        Me.txtOrganization.Location = New System.Drawing.Point(92, 6)
        Me.txtOrganization.Name = "txtOrganization"
        Me.txtOrganization.Size = New System.Drawing.Size(384, 20)
        Me.txtOrganization.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Position"
        '
        'txtPosition
        '
        Me.txtPosition.Location = New System.Drawing.Point(108, 124)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(400, 20)
        Me.txtPosition.TabIndex = 3
        '
        'grpAddress
        '
        Me.grpAddress.Controls.Add(Me.lboxAddress)
        Me.grpAddress.Controls.Add(Me.Label4)
        Me.grpAddress.Controls.Add(Me.cboxAddrType)
        Me.grpAddress.Controls.Add(Me.btnAddrAdd)
        Me.grpAddress.Controls.Add(Me.btnAddrUpdate)
        Me.grpAddress.Controls.Add(Me.btnAddrDelete)
        Me.grpAddress.Controls.Add(Me.Label5)
        Me.grpAddress.Controls.Add(Me.txtAddress)
        Me.grpAddress.Controls.Add(Me.Label6)
        Me.grpAddress.Controls.Add(Me.txtCity)
        Me.grpAddress.Controls.Add(Me.Label7)
        Me.grpAddress.Controls.Add(Me.txtState)
        Me.grpAddress.Controls.Add(Me.Label8)
        Me.grpAddress.Controls.Add(Me.txtPostal)
        Me.grpAddress.Controls.Add(Me.Label9)
        Me.grpAddress.Controls.Add(Me.txtCountry)
        Me.grpAddress.Location = New System.Drawing.Point(12, 152)
        Me.grpAddress.Name = "grpAddress"
        Me.grpAddress.Size = New System.Drawing.Size(496, 190)
        Me.grpAddress.TabIndex = 4
        Me.grpAddress.Text = "Addresses"
        '
        'lboxAddress
        '
        Me.lboxAddress.Location = New System.Drawing.Point(10, 19)
        Me.lboxAddress.Name = "lboxAddress"
        Me.lboxAddress.Size = New System.Drawing.Size(476, 56)
        Me.lboxAddress.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Type"
        '
        'cboxAddrType
        '
        Me.cboxAddrType.Items.AddRange(New Object() {"mailing", "physical", "mailing and physical"})
        Me.cboxAddrType.Location = New System.Drawing.Point(96, 83)
        Me.cboxAddrType.Name = "cboxAddrType"
        Me.cboxAddrType.Size = New System.Drawing.Size(140, 21)
        Me.cboxAddrType.TabIndex = 2
        '
        'btnAddrAdd
        '
        Me.btnAddrAdd.Location = New System.Drawing.Point(249, 82)
        Me.btnAddrAdd.Name = "btnAddrAdd"
        Me.btnAddrAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAddrAdd.TabIndex = 3
        Me.btnAddrAdd.Text = "Add"
        '
        'btnAddrUpdate
        '
        Me.btnAddrUpdate.Enabled = False
        Me.btnAddrUpdate.Location = New System.Drawing.Point(330, 82)
        Me.btnAddrUpdate.Name = "btnAddrUpdate"
        Me.btnAddrUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnAddrUpdate.TabIndex = 4
        Me.btnAddrUpdate.Text = "Update"
        '
        'btnAddrDelete
        '
        Me.btnAddrDelete.Enabled = False
        Me.btnAddrDelete.Location = New System.Drawing.Point(411, 82)
        Me.btnAddrDelete.Name = "btnAddrDelete"
        Me.btnAddrDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnAddrDelete.TabIndex = 5
        Me.btnAddrDelete.Text = "Delete"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(96, 110)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(390, 20)
        Me.txtAddress.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(96, 136)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(140, 20)
        Me.txtCity.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(249, 139)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "State"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(346, 136)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(140, 20)
        Me.txtState.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 165)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Postal code"
        '
        'txtPostal
        '
        Me.txtPostal.Location = New System.Drawing.Point(96, 162)
        Me.txtPostal.Name = "txtPostal"
        Me.txtPostal.Size = New System.Drawing.Size(140, 20)
        Me.txtPostal.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(249, 165)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Country"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(346, 162)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(140, 20)
        Me.txtCountry.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 353)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 16)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Voice telephone"
        '
        'txtVoice
        '
        Me.txtVoice.Location = New System.Drawing.Point(108, 350)
        Me.txtVoice.Name = "txtVoice"
        Me.txtVoice.Size = New System.Drawing.Size(150, 20)
        Me.txtVoice.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(268, 353)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 16)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "TDD/TTY"
        '
        'txtTDD
        '
        Me.txtTDD.Location = New System.Drawing.Point(358, 350)
        Me.txtTDD.Name = "txtTDD"
        Me.txtTDD.Size = New System.Drawing.Size(150, 20)
        Me.txtTDD.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 379)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 16)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Fax"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(108, 376)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(150, 20)
        Me.txtFax.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(268, 379)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 16)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "E-mail"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(358, 376)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(150, 20)
        Me.txtEmail.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 405)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 16)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Hours of service"
        '
        'txtHours
        '
        Me.txtHours.Location = New System.Drawing.Point(108, 402)
        Me.txtHours.Name = "txtHours"
        Me.txtHours.Size = New System.Drawing.Size(400, 20)
        Me.txtHours.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(12, 431)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 16)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Instructions"
        '
        'txtInstructions
        '
        Me.txtInstructions.Location = New System.Drawing.Point(108, 428)
        Me.txtInstructions.Multiline = True
        Me.txtInstructions.Name = "txtInstructions"
        Me.txtInstructions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInstructions.Size = New System.Drawing.Size(400, 40)
        Me.txtInstructions.TabIndex = 16
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(352, 476)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 17
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(433, 476)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmContact
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 510)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtInstructions)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtHours)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtTDD)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtVoice)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.grpAddress)
        Me.Controls.Add(Me.txtPosition)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tabContact)
        Me.Controls.Add(Me.grpPrimary)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmContact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contact Information"
        Me.grpPrimary.ResumeLayout(False)
        Me.grpPrimary.PerformLayout()
        Me.tabContact.ResumeLayout(False)
        Me.tabPerson.ResumeLayout(False)
        Me.tabPerson.PerformLayout()
        Me.tabOrganization.ResumeLayout(False)
        Me.tabOrganization.PerformLayout()
        Me.grpAddress.ResumeLayout(False)
        Me.grpAddress.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpPrimary As System.Windows.Forms.GroupBox
    Friend WithEvents rdoPerson As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOrganization As System.Windows.Forms.RadioButton
    Friend WithEvents tabContact As System.Windows.Forms.TabControl
    Friend WithEvents tabPerson As System.Windows.Forms.TabPage
    Friend WithEvents tabOrganization As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPerson As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOrganization As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents grpAddress As System.Windows.Forms.GroupBox
    Friend WithEvents lboxAddress As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboxAddrType As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddrAdd As System.Windows.Forms.Button
    Friend WithEvents btnAddrUpdate As System.Windows.Forms.Button
    Friend WithEvents btnAddrDelete As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtVoice As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTDD As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtHours As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtInstructions As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
