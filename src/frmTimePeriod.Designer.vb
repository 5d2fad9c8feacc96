<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimePeriod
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
        Me.pnlCalendar = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTime = New System.Windows.Forms.TextBox
        Me.pnlGeol = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTimeScale = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtEstim = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtUncert = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtExplain = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lboxCite = New System.Windows.Forms.ListBox
        Me.btnAddCite = New System.Windows.Forms.Button
        Me.btnEditCite = New System.Windows.Forms.Button
        Me.btnDelCite = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.pnlCalendar.SuspendLayout()
        Me.pnlGeol.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCalendar
        '
        Me.pnlCalendar.Controls.Add(Me.Label1)
        Me.pnlCalendar.Controls.Add(Me.txtDate)
        Me.pnlCalendar.Controls.Add(Me.Label2)
        Me.pnlCalendar.Controls.Add(Me.txtTime)
        Me.pnlCalendar.Location = New System.Drawing.Point(12, 12)
        Me.pnlCalendar.Name = "pnlCalendar"
        Me.pnlCalendar.Size = New System.Drawing.Size(336, 90)
        Me.pnlCalendar.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Calendar Date (YYYY, YYYYMM or YYYYMMDD)"
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(6, 22)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(150, 20)
        Me.txtDate.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(320, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Time of Day (optional)"
        '
        'txtTime
        '
        Me.txtTime.Location = New System.Drawing.Point(6, 64)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(150, 20)
        Me.txtTime.TabIndex = 3
        '
        'pnlGeol
        '
        Me.pnlGeol.Controls.Add(Me.Label3)
        Me.pnlGeol.Controls.Add(Me.txtTimeScale)
        Me.pnlGeol.Controls.Add(Me.Label4)
        Me.pnlGeol.Controls.Add(Me.txtEstim)
        Me.pnlGeol.Controls.Add(Me.Label5)
        Me.pnlGeol.Controls.Add(Me.txtUncert)
        Me.pnlGeol.Controls.Add(Me.Label6)
        Me.pnlGeol.Controls.Add(Me.txtExplain)
        Me.pnlGeol.Controls.Add(Me.Label7)
        Me.pnlGeol.Controls.Add(Me.lboxCite)
        Me.pnlGeol.Controls.Add(Me.btnAddCite)
        Me.pnlGeol.Controls.Add(Me.btnEditCite)
        Me.pnlGeol.Controls.Add(Me.btnDelCite)
        Me.pnlGeol.Location = New System.Drawing.Point(12, 12)
        Me.pnlGeol.Name = "pnlGeol"
        Me.pnlGeol.Size = New System.Drawing.Size(336, 285)
        Me.pnlGeol.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(320, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Geologic Time Scale"
        '
        'txtTimeScale
        '
        Me.txtTimeScale.Location = New System.Drawing.Point(6, 19)
        Me.txtTimeScale.Name = "txtTimeScale"
        Me.txtTimeScale.Size = New System.Drawing.Size(324, 20)
        Me.txtTimeScale.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(320, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Geologic Age Estimate"
        '
        'txtEstim
        '
        Me.txtEstim.Location = New System.Drawing.Point(6, 61)
        Me.txtEstim.Name = "txtEstim"
        Me.txtEstim.Size = New System.Drawing.Size(324, 20)
        Me.txtEstim.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(320, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Geologic Age Uncertainty (optional)"
        '
        'txtUncert
        '
        Me.txtUncert.Location = New System.Drawing.Point(6, 103)
        Me.txtUncert.Name = "txtUncert"
        Me.txtUncert.Size = New System.Drawing.Size(324, 20)
        Me.txtUncert.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(3, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(320, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Geologic Age Explanation (optional)"
        '
        'txtExplain
        '
        Me.txtExplain.Location = New System.Drawing.Point(6, 145)
        Me.txtExplain.Multiline = True
        Me.txtExplain.Name = "txtExplain"
        Me.txtExplain.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtExplain.Size = New System.Drawing.Size(324, 40)
        Me.txtExplain.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(3, 191)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(320, 16)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Geologic Citations (optional)"
        '
        'lboxCite
        '
        Me.lboxCite.Location = New System.Drawing.Point(6, 207)
        Me.lboxCite.Name = "lboxCite"
        Me.lboxCite.Size = New System.Drawing.Size(324, 43)
        Me.lboxCite.TabIndex = 9
        '
        'btnAddCite
        '
        Me.btnAddCite.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddCite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddCite.Location = New System.Drawing.Point(93, 256)
        Me.btnAddCite.Name = "btnAddCite"
        Me.btnAddCite.Size = New System.Drawing.Size(75, 23)
        Me.btnAddCite.TabIndex = 10
        Me.btnAddCite.Text = "Add"
        '
        'btnEditCite
        '
        Me.btnEditCite.Image = My.Resources.Resources.file_edit_16x16
        Me.btnEditCite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditCite.Location = New System.Drawing.Point(174, 256)
        Me.btnEditCite.Name = "btnEditCite"
        Me.btnEditCite.Size = New System.Drawing.Size(75, 23)
        Me.btnEditCite.TabIndex = 11
        Me.btnEditCite.Text = "Edit"
        '
        'btnDelCite
        '
        Me.btnDelCite.Image = My.Resources.Resources.file_del_16x16
        Me.btnDelCite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelCite.Location = New System.Drawing.Point(255, 256)
        Me.btnDelCite.Name = "btnDelCite"
        Me.btnDelCite.Size = New System.Drawing.Size(75, 23)
        Me.btnDelCite.TabIndex = 12
        Me.btnDelCite.Text = "Delete"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(192, 305)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(273, 305)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTimePeriod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 340)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlCalendar)
        Me.Controls.Add(Me.pnlGeol)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmTimePeriod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Date"
        Me.pnlCalendar.ResumeLayout(False)
        Me.pnlCalendar.PerformLayout()
        Me.pnlGeol.ResumeLayout(False)
        Me.pnlGeol.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCalendar As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents pnlGeol As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTimeScale As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEstim As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtUncert As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtExplain As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lboxCite As System.Windows.Forms.ListBox
    Friend WithEvents btnAddCite As System.Windows.Forms.Button
    Friend WithEvents btnEditCite As System.Windows.Forms.Button
    Friend WithEvents btnDelCite As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
