<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabDistributors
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
        Me.lboxDistrib = New System.Windows.Forms.ListBox
        Me.btnAddDistrib = New System.Windows.Forms.Button
        Me.btnEditDistrib = New System.Windows.Forms.Button
        Me.btnDelDistrib = New System.Windows.Forms.Button
        Me.pnlDistrib = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtResDesc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtLiability = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCustom = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTechReq = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lboxStdOrder = New System.Windows.Forms.ListBox
        Me.btnAddStdOrder = New System.Windows.Forms.Button
        Me.btnEditStdOrder = New System.Windows.Forms.Button
        Me.btnDelStdOrder = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.pnlTimeKind = New System.Windows.Forms.Panel
        Me.rdoTSingle = New System.Windows.Forms.RadioButton
        Me.rdoTRange = New System.Windows.Forms.RadioButton
        Me.rdoTMult = New System.Windows.Forms.RadioButton
        Me.lboxTime = New System.Windows.Forms.ListBox
        Me.btnAddTime = New System.Windows.Forms.Button
        Me.btnEditTime = New System.Windows.Forms.Button
        Me.btnDelTime = New System.Windows.Forms.Button
        Me.button_example = New System.Windows.Forms.Button
        Me.pnlDistrib.SuspendLayout()
        Me.pnlTimeKind.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Distributor(s)"
        '
        'lboxDistrib
        '
        Me.lboxDistrib.Location = New System.Drawing.Point(12, 33)
        Me.lboxDistrib.Name = "lboxDistrib"
        Me.lboxDistrib.Size = New System.Drawing.Size(360, 91)
        Me.lboxDistrib.TabIndex = 1
        '
        'btnAddDistrib
        '
        Me.btnAddDistrib.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddDistrib.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddDistrib.Location = New System.Drawing.Point(135, 130)
        Me.btnAddDistrib.Name = "btnAddDistrib"
        Me.btnAddDistrib.Size = New System.Drawing.Size(75, 23)
        Me.btnAddDistrib.TabIndex = 2
        Me.btnAddDistrib.Text = "Add"
        '
        'btnEditDistrib
        '
        Me.btnEditDistrib.Enabled = False
        Me.btnEditDistrib.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditDistrib.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditDistrib.Location = New System.Drawing.Point(216, 130)
        Me.btnEditDistrib.Name = "btnEditDistrib"
        Me.btnEditDistrib.Size = New System.Drawing.Size(75, 23)
        Me.btnEditDistrib.TabIndex = 3
        Me.btnEditDistrib.Text = "Edit"
        '
        'btnDelDistrib
        '
        Me.btnDelDistrib.Enabled = False
        Me.btnDelDistrib.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelDistrib.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelDistrib.Location = New System.Drawing.Point(297, 130)
        Me.btnDelDistrib.Name = "btnDelDistrib"
        Me.btnDelDistrib.Size = New System.Drawing.Size(75, 23)
        Me.btnDelDistrib.TabIndex = 4
        Me.btnDelDistrib.Text = "Delete"
        '
        'pnlDistrib
        '
        Me.pnlDistrib.Controls.Add(Me.Label2)
        Me.pnlDistrib.Controls.Add(Me.txtResDesc)
        Me.pnlDistrib.Controls.Add(Me.Label3)
        Me.pnlDistrib.Controls.Add(Me.txtLiability)
        Me.pnlDistrib.Controls.Add(Me.Label4)
        Me.pnlDistrib.Controls.Add(Me.txtCustom)
        Me.pnlDistrib.Controls.Add(Me.Label5)
        Me.pnlDistrib.Controls.Add(Me.txtTechReq)
        Me.pnlDistrib.Controls.Add(Me.Label6)
        Me.pnlDistrib.Controls.Add(Me.lboxStdOrder)
        Me.pnlDistrib.Controls.Add(Me.btnAddStdOrder)
        Me.pnlDistrib.Controls.Add(Me.btnEditStdOrder)
        Me.pnlDistrib.Controls.Add(Me.btnDelStdOrder)
        Me.pnlDistrib.Controls.Add(Me.Label7)
        Me.pnlDistrib.Controls.Add(Me.pnlTimeKind)
        Me.pnlDistrib.Controls.Add(Me.lboxTime)
        Me.pnlDistrib.Controls.Add(Me.btnAddTime)
        Me.pnlDistrib.Controls.Add(Me.btnEditTime)
        Me.pnlDistrib.Controls.Add(Me.btnDelTime)
        Me.pnlDistrib.Enabled = False
        Me.pnlDistrib.Location = New System.Drawing.Point(0, 160)
        Me.pnlDistrib.Name = "pnlDistrib"
        Me.pnlDistrib.Size = New System.Drawing.Size(666, 500)
        Me.pnlDistrib.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Resource Description (optional)"
        '
        'txtResDesc
        '
        Me.txtResDesc.Location = New System.Drawing.Point(12, 23)
        Me.txtResDesc.Name = "txtResDesc"
        Me.txtResDesc.Size = New System.Drawing.Size(450, 20)
        Me.txtResDesc.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(9, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Distribution Liability"
        '
        'txtLiability
        '
        Me.txtLiability.AcceptsReturn = True
        Me.txtLiability.Location = New System.Drawing.Point(12, 69)
        Me.txtLiability.Multiline = True
        Me.txtLiability.Name = "txtLiability"
        Me.txtLiability.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLiability.Size = New System.Drawing.Size(450, 60)
        Me.txtLiability.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(9, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 18)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Custom Order Process (optional)"
        '
        'txtCustom
        '
        Me.txtCustom.AcceptsReturn = True
        Me.txtCustom.Location = New System.Drawing.Point(12, 155)
        Me.txtCustom.Multiline = True
        Me.txtCustom.Name = "txtCustom"
        Me.txtCustom.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCustom.Size = New System.Drawing.Size(450, 45)
        Me.txtCustom.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(250, 18)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Technical Prerequisites (optional)"
        '
        'txtTechReq
        '
        Me.txtTechReq.AcceptsReturn = True
        Me.txtTechReq.Location = New System.Drawing.Point(12, 226)
        Me.txtTechReq.Multiline = True
        Me.txtTechReq.Name = "txtTechReq"
        Me.txtTechReq.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTechReq.Size = New System.Drawing.Size(450, 45)
        Me.txtTechReq.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(9, 279)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(250, 18)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Standard Order Process(es)"
        '
        'lboxStdOrder
        '
        Me.lboxStdOrder.Location = New System.Drawing.Point(12, 297)
        Me.lboxStdOrder.Name = "lboxStdOrder"
        Me.lboxStdOrder.Size = New System.Drawing.Size(450, 43)
        Me.lboxStdOrder.TabIndex = 9
        '
        'btnAddStdOrder
        '
        Me.btnAddStdOrder.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddStdOrder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddStdOrder.Location = New System.Drawing.Point(225, 346)
        Me.btnAddStdOrder.Name = "btnAddStdOrder"
        Me.btnAddStdOrder.Size = New System.Drawing.Size(75, 23)
        Me.btnAddStdOrder.TabIndex = 10
        Me.btnAddStdOrder.Text = "Add"
        '
        'btnEditStdOrder
        '
        Me.btnEditStdOrder.Enabled = False
        Me.btnEditStdOrder.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditStdOrder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditStdOrder.Location = New System.Drawing.Point(306, 346)
        Me.btnEditStdOrder.Name = "btnEditStdOrder"
        Me.btnEditStdOrder.Size = New System.Drawing.Size(75, 23)
        Me.btnEditStdOrder.TabIndex = 11
        Me.btnEditStdOrder.Text = "Edit"
        '
        'btnDelStdOrder
        '
        Me.btnDelStdOrder.Enabled = False
        Me.btnDelStdOrder.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelStdOrder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelStdOrder.Location = New System.Drawing.Point(387, 346)
        Me.btnDelStdOrder.Name = "btnDelStdOrder"
        Me.btnDelStdOrder.Size = New System.Drawing.Size(75, 23)
        Me.btnDelStdOrder.TabIndex = 12
        Me.btnDelStdOrder.Text = "Delete"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(9, 377)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(250, 18)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Available Time Period (optional)"
        '
        'pnlTimeKind
        '
        Me.pnlTimeKind.Controls.Add(Me.rdoTSingle)
        Me.pnlTimeKind.Controls.Add(Me.rdoTRange)
        Me.pnlTimeKind.Controls.Add(Me.rdoTMult)
        Me.pnlTimeKind.Location = New System.Drawing.Point(12, 395)
        Me.pnlTimeKind.Name = "pnlTimeKind"
        Me.pnlTimeKind.Size = New System.Drawing.Size(450, 24)
        Me.pnlTimeKind.TabIndex = 14
        '
        'rdoTSingle
        '
        Me.rdoTSingle.Location = New System.Drawing.Point(3, 3)
        Me.rdoTSingle.Name = "rdoTSingle"
        Me.rdoTSingle.Size = New System.Drawing.Size(90, 18)
        Me.rdoTSingle.TabIndex = 0
        Me.rdoTSingle.Text = "Single Date"
        '
        'rdoTRange
        '
        Me.rdoTRange.Location = New System.Drawing.Point(100, 3)
        Me.rdoTRange.Name = "rdoTRange"
        Me.rdoTRange.Size = New System.Drawing.Size(110, 18)
        Me.rdoTRange.TabIndex = 1
        Me.rdoTRange.Text = "Range of Dates"
        '
        'rdoTMult
        '
        Me.rdoTMult.Location = New System.Drawing.Point(217, 3)
        Me.rdoTMult.Name = "rdoTMult"
        Me.rdoTMult.Size = New System.Drawing.Size(110, 18)
        Me.rdoTMult.TabIndex = 2
        Me.rdoTMult.Text = "Multiple Dates"
        '
        'lboxTime
        '
        Me.lboxTime.Location = New System.Drawing.Point(12, 421)
        Me.lboxTime.Name = "lboxTime"
        Me.lboxTime.Size = New System.Drawing.Size(450, 43)
        Me.lboxTime.TabIndex = 15
        '
        'btnAddTime
        '
        Me.btnAddTime.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTime.Location = New System.Drawing.Point(225, 470)
        Me.btnAddTime.Name = "btnAddTime"
        Me.btnAddTime.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTime.TabIndex = 16
        Me.btnAddTime.Text = "Add"
        '
        'btnEditTime
        '
        Me.btnEditTime.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTime.Location = New System.Drawing.Point(306, 470)
        Me.btnEditTime.Name = "btnEditTime"
        Me.btnEditTime.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTime.TabIndex = 17
        Me.btnEditTime.Text = "Edit"
        '
        'btnDelTime
        '
        Me.btnDelTime.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelTime.Location = New System.Drawing.Point(387, 470)
        Me.btnDelTime.Name = "btnDelTime"
        Me.btnDelTime.Size = New System.Drawing.Size(75, 23)
        Me.btnDelTime.TabIndex = 18
        Me.btnDelTime.Text = "Delete"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(544, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 6
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmTabDistributors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(666, 667)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.pnlDistrib)
        Me.Controls.Add(Me.btnDelDistrib)
        Me.Controls.Add(Me.btnEditDistrib)
        Me.Controls.Add(Me.btnAddDistrib)
        Me.Controls.Add(Me.lboxDistrib)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmTabDistributors"
        Me.Text = "Distributors"
        Me.pnlDistrib.ResumeLayout(False)
        Me.pnlDistrib.PerformLayout()
        Me.pnlTimeKind.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lboxDistrib As System.Windows.Forms.ListBox
    Friend WithEvents btnAddDistrib As System.Windows.Forms.Button
    Friend WithEvents btnEditDistrib As System.Windows.Forms.Button
    Friend WithEvents btnDelDistrib As System.Windows.Forms.Button
    Friend WithEvents pnlDistrib As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtResDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLiability As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCustom As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTechReq As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lboxStdOrder As System.Windows.Forms.ListBox
    Friend WithEvents btnAddStdOrder As System.Windows.Forms.Button
    Friend WithEvents btnEditStdOrder As System.Windows.Forms.Button
    Friend WithEvents btnDelStdOrder As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnlTimeKind As System.Windows.Forms.Panel
    Friend WithEvents rdoTSingle As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTRange As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTMult As System.Windows.Forms.RadioButton
    Friend WithEvents lboxTime As System.Windows.Forms.ListBox
    Friend WithEvents btnAddTime As System.Windows.Forms.Button
    Friend WithEvents btnEditTime As System.Windows.Forms.Button
    Friend WithEvents btnDelTime As System.Windows.Forms.Button
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
