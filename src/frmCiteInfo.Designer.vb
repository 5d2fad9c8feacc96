<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCiteInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtOrigin As System.Windows.Forms.TextBox
    Friend WithEvents txtPubDate As System.Windows.Forms.TextBox
    Friend WithEvents txtPubTime As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtEdition As System.Windows.Forms.TextBox
    Friend WithEvents txtGeoform As System.Windows.Forms.TextBox
    Friend WithEvents txtSerName As System.Windows.Forms.TextBox
    Friend WithEvents txtIssue As System.Windows.Forms.TextBox
    Friend WithEvents txtPubPlace As System.Windows.Forms.TextBox
    Friend WithEvents txtPublish As System.Windows.Forms.TextBox
    Friend WithEvents txtOtherCit As System.Windows.Forms.TextBox
    Friend WithEvents txtOnlink As System.Windows.Forms.TextBox
    Friend WithEvents chkLWC As System.Windows.Forms.CheckBox
    Friend WithEvents txtLOrigin As System.Windows.Forms.TextBox
    Friend WithEvents txtLPubDate As System.Windows.Forms.TextBox
    Friend WithEvents txtLPubTime As System.Windows.Forms.TextBox
    Friend WithEvents txtLTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtLEdition As System.Windows.Forms.TextBox
    Friend WithEvents txtLGeoform As System.Windows.Forms.TextBox
    Friend WithEvents txtLSerName As System.Windows.Forms.TextBox
    Friend WithEvents txtLIssue As System.Windows.Forms.TextBox
    Friend WithEvents txtLPubPlace As System.Windows.Forms.TextBox
    Friend WithEvents txtLPublish As System.Windows.Forms.TextBox
    Friend WithEvents txtLOtherCit As System.Windows.Forms.TextBox
    Friend WithEvents txtLOnlink As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPubTime As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtOrigin = New System.Windows.Forms.TextBox
        Me.txtPubDate = New System.Windows.Forms.TextBox
        Me.txtPubTime = New System.Windows.Forms.TextBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.txtEdition = New System.Windows.Forms.TextBox
        Me.txtGeoform = New System.Windows.Forms.TextBox
        Me.txtSerName = New System.Windows.Forms.TextBox
        Me.txtIssue = New System.Windows.Forms.TextBox
        Me.txtPubPlace = New System.Windows.Forms.TextBox
        Me.txtPublish = New System.Windows.Forms.TextBox
        Me.txtOtherCit = New System.Windows.Forms.TextBox
        Me.txtOnlink = New System.Windows.Forms.TextBox
        Me.chkLWC = New System.Windows.Forms.CheckBox
        Me.txtLOrigin = New System.Windows.Forms.TextBox
        Me.txtLPubDate = New System.Windows.Forms.TextBox
        Me.txtLPubTime = New System.Windows.Forms.TextBox
        Me.txtLTitle = New System.Windows.Forms.TextBox
        Me.txtLEdition = New System.Windows.Forms.TextBox
        Me.txtLGeoform = New System.Windows.Forms.TextBox
        Me.txtLSerName = New System.Windows.Forms.TextBox
        Me.txtLIssue = New System.Windows.Forms.TextBox
        Me.txtLPubPlace = New System.Windows.Forms.TextBox
        Me.txtLPublish = New System.Windows.Forms.TextBox
        Me.txtLOtherCit = New System.Windows.Forms.TextBox
        Me.txtLOnlink = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblPubTime = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(185, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(240, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Citation"
        '
        'txtOrigin
        '
        Me.txtOrigin.AcceptsReturn = True
        Me.txtOrigin.Location = New System.Drawing.Point(185, 32)
        Me.txtOrigin.Multiline = True
        Me.txtOrigin.Name = "txtOrigin"
        Me.txtOrigin.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOrigin.Size = New System.Drawing.Size(240, 46)
        Me.txtOrigin.TabIndex = 1
        '
        'txtPubDate
        '
        Me.txtPubDate.Location = New System.Drawing.Point(185, 84)
        Me.txtPubDate.Name = "txtPubDate"
        Me.txtPubDate.Size = New System.Drawing.Size(240, 20)
        Me.txtPubDate.TabIndex = 2
        '
        'txtPubTime
        '
        Me.txtPubTime.Location = New System.Drawing.Point(185, 110)
        Me.txtPubTime.Name = "txtPubTime"
        Me.txtPubTime.Size = New System.Drawing.Size(240, 20)
        Me.txtPubTime.TabIndex = 3
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(185, 136)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(240, 20)
        Me.txtTitle.TabIndex = 4
        '
        'txtEdition
        '
        Me.txtEdition.Location = New System.Drawing.Point(185, 162)
        Me.txtEdition.Name = "txtEdition"
        Me.txtEdition.Size = New System.Drawing.Size(240, 20)
        Me.txtEdition.TabIndex = 5
        '
        'txtGeoform
        '
        Me.txtGeoform.Location = New System.Drawing.Point(185, 188)
        Me.txtGeoform.Name = "txtGeoform"
        Me.txtGeoform.Size = New System.Drawing.Size(240, 20)
        Me.txtGeoform.TabIndex = 6
        '
        'txtSerName
        '
        Me.txtSerName.Location = New System.Drawing.Point(185, 214)
        Me.txtSerName.Name = "txtSerName"
        Me.txtSerName.Size = New System.Drawing.Size(240, 20)
        Me.txtSerName.TabIndex = 7
        '
        'txtIssue
        '
        Me.txtIssue.Location = New System.Drawing.Point(185, 240)
        Me.txtIssue.Name = "txtIssue"
        Me.txtIssue.Size = New System.Drawing.Size(240, 20)
        Me.txtIssue.TabIndex = 8
        '
        'txtPubPlace
        '
        Me.txtPubPlace.Location = New System.Drawing.Point(185, 266)
        Me.txtPubPlace.Name = "txtPubPlace"
        Me.txtPubPlace.Size = New System.Drawing.Size(240, 20)
        Me.txtPubPlace.TabIndex = 9
        '
        'txtPublish
        '
        Me.txtPublish.Location = New System.Drawing.Point(185, 292)
        Me.txtPublish.Name = "txtPublish"
        Me.txtPublish.Size = New System.Drawing.Size(240, 20)
        Me.txtPublish.TabIndex = 10
        '
        'txtOtherCit
        '
        Me.txtOtherCit.AcceptsReturn = True
        Me.txtOtherCit.Location = New System.Drawing.Point(185, 318)
        Me.txtOtherCit.Multiline = True
        Me.txtOtherCit.Name = "txtOtherCit"
        Me.txtOtherCit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOtherCit.Size = New System.Drawing.Size(240, 46)
        Me.txtOtherCit.TabIndex = 11
        '
        'txtOnlink
        '
        Me.txtOnlink.AcceptsReturn = True
        Me.txtOnlink.Location = New System.Drawing.Point(185, 370)
        Me.txtOnlink.Multiline = True
        Me.txtOnlink.Name = "txtOnlink"
        Me.txtOnlink.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOnlink.Size = New System.Drawing.Size(240, 46)
        Me.txtOnlink.TabIndex = 12
        '
        'chkLWC
        '
        Me.chkLWC.Location = New System.Drawing.Point(435, 10)
        Me.chkLWC.Name = "chkLWC"
        Me.chkLWC.Size = New System.Drawing.Size(240, 20)
        Me.chkLWC.TabIndex = 13
        Me.chkLWC.Text = "Larger work citation"
        '
        'txtLOrigin
        '
        Me.txtLOrigin.AcceptsReturn = True
        Me.txtLOrigin.Location = New System.Drawing.Point(435, 32)
        Me.txtLOrigin.Multiline = True
        Me.txtLOrigin.Name = "txtLOrigin"
        Me.txtLOrigin.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLOrigin.Size = New System.Drawing.Size(240, 46)
        Me.txtLOrigin.TabIndex = 14
        '
        'txtLPubDate
        '
        Me.txtLPubDate.Location = New System.Drawing.Point(435, 84)
        Me.txtLPubDate.Name = "txtLPubDate"
        Me.txtLPubDate.Size = New System.Drawing.Size(240, 20)
        Me.txtLPubDate.TabIndex = 15
        '
        'txtLPubTime
        '
        Me.txtLPubTime.Location = New System.Drawing.Point(435, 110)
        Me.txtLPubTime.Name = "txtLPubTime"
        Me.txtLPubTime.Size = New System.Drawing.Size(240, 20)
        Me.txtLPubTime.TabIndex = 16
        '
        'txtLTitle
        '
        Me.txtLTitle.Location = New System.Drawing.Point(435, 136)
        Me.txtLTitle.Name = "txtLTitle"
        Me.txtLTitle.Size = New System.Drawing.Size(240, 20)
        Me.txtLTitle.TabIndex = 17
        '
        'txtLEdition
        '
        Me.txtLEdition.Location = New System.Drawing.Point(435, 162)
        Me.txtLEdition.Name = "txtLEdition"
        Me.txtLEdition.Size = New System.Drawing.Size(240, 20)
        Me.txtLEdition.TabIndex = 18
        '
        'txtLGeoform
        '
        Me.txtLGeoform.Location = New System.Drawing.Point(435, 188)
        Me.txtLGeoform.Name = "txtLGeoform"
        Me.txtLGeoform.Size = New System.Drawing.Size(240, 20)
        Me.txtLGeoform.TabIndex = 19
        '
        'txtLSerName
        '
        Me.txtLSerName.Location = New System.Drawing.Point(435, 214)
        Me.txtLSerName.Name = "txtLSerName"
        Me.txtLSerName.Size = New System.Drawing.Size(240, 20)
        Me.txtLSerName.TabIndex = 20
        '
        'txtLIssue
        '
        Me.txtLIssue.Location = New System.Drawing.Point(435, 240)
        Me.txtLIssue.Name = "txtLIssue"
        Me.txtLIssue.Size = New System.Drawing.Size(240, 20)
        Me.txtLIssue.TabIndex = 21
        '
        'txtLPubPlace
        '
        Me.txtLPubPlace.Location = New System.Drawing.Point(435, 266)
        Me.txtLPubPlace.Name = "txtLPubPlace"
        Me.txtLPubPlace.Size = New System.Drawing.Size(240, 20)
        Me.txtLPubPlace.TabIndex = 22
        '
        'txtLPublish
        '
        Me.txtLPublish.Location = New System.Drawing.Point(435, 292)
        Me.txtLPublish.Name = "txtLPublish"
        Me.txtLPublish.Size = New System.Drawing.Size(240, 20)
        Me.txtLPublish.TabIndex = 23
        '
        'txtLOtherCit
        '
        Me.txtLOtherCit.AcceptsReturn = True
        Me.txtLOtherCit.Location = New System.Drawing.Point(435, 318)
        Me.txtLOtherCit.Multiline = True
        Me.txtLOtherCit.Name = "txtLOtherCit"
        Me.txtLOtherCit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLOtherCit.Size = New System.Drawing.Size(240, 46)
        Me.txtLOtherCit.TabIndex = 24
        '
        'txtLOnlink
        '
        Me.txtLOnlink.AcceptsReturn = True
        Me.txtLOnlink.Location = New System.Drawing.Point(435, 370)
        Me.txtLOnlink.Multiline = True
        Me.txtLOnlink.Name = "txtLOnlink"
        Me.txtLOnlink.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLOnlink.Size = New System.Drawing.Size(240, 46)
        Me.txtLOnlink.TabIndex = 25
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(519, 428)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 26
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(600, 428)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 27
        Me.btnCancel.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 20)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Originators (one a line)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 20)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Publication date (YYYYMMDD)"
        '
        'lblPubTime
        '
        Me.lblPubTime.Location = New System.Drawing.Point(12, 113)
        Me.lblPubTime.Name = "lblPubTime"
        Me.lblPubTime.Size = New System.Drawing.Size(170, 20)
        Me.lblPubTime.TabIndex = 32
        Me.lblPubTime.Text = "Publication time"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 20)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Title"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(170, 20)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Edition"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 191)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(170, 20)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Geospatial data form"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 20)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Series name"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 243)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(170, 20)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Issue"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 269)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(170, 20)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Publication place"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 295)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(170, 20)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Publisher"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 321)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(170, 20)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Other citation details"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 373)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(170, 20)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "Online links (one a line)"
        '
        'frmCiteInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(687, 461)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblPubTime)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtLOnlink)
        Me.Controls.Add(Me.txtLOtherCit)
        Me.Controls.Add(Me.txtLPublish)
        Me.Controls.Add(Me.txtLPubPlace)
        Me.Controls.Add(Me.txtLIssue)
        Me.Controls.Add(Me.txtLSerName)
        Me.Controls.Add(Me.txtLGeoform)
        Me.Controls.Add(Me.txtLEdition)
        Me.Controls.Add(Me.txtLTitle)
        Me.Controls.Add(Me.txtLPubTime)
        Me.Controls.Add(Me.txtLPubDate)
        Me.Controls.Add(Me.txtLOrigin)
        Me.Controls.Add(Me.chkLWC)
        Me.Controls.Add(Me.txtOnlink)
        Me.Controls.Add(Me.txtOtherCit)
        Me.Controls.Add(Me.txtPublish)
        Me.Controls.Add(Me.txtPubPlace)
        Me.Controls.Add(Me.txtIssue)
        Me.Controls.Add(Me.txtSerName)
        Me.Controls.Add(Me.txtGeoform)
        Me.Controls.Add(Me.txtEdition)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.txtPubTime)
        Me.Controls.Add(Me.txtPubDate)
        Me.Controls.Add(Me.txtOrigin)
        Me.Controls.Add(Me.Label13)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCiteInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Citation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
