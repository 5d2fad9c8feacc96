<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGPoly
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents button_example As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOuter As System.Windows.Forms.TextBox
    Friend WithEvents btnOuterEdit As System.Windows.Forms.Button
    Friend WithEvents lboxExRing As System.Windows.Forms.ListBox
    Friend WithEvents btnExAdd As System.Windows.Forms.Button
    Friend WithEvents btnExEdit As System.Windows.Forms.Button
    Friend WithEvents btnExDel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
'NOTE: The following procedure is required by the Windows Form Designer
'It can be modified using the Windows Form Designer.  
'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGPoly))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtOuter = New System.Windows.Forms.TextBox
        Me.btnOuterEdit = New System.Windows.Forms.Button
        Me.lboxExRing = New System.Windows.Forms.ListBox
        Me.btnExAdd = New System.Windows.Forms.Button
        Me.btnExEdit = New System.Windows.Forms.Button
        Me.btnExDel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Outer G-Polygon"
        '
        'txtOuter
        '
        Me.txtOuter.Location = New System.Drawing.Point(118, 6)
        Me.txtOuter.Name = "txtOuter"
        Me.txtOuter.ReadOnly = True
        Me.txtOuter.Size = New System.Drawing.Size(230, 20)
        Me.txtOuter.TabIndex = 1
        Me.txtOuter.TabStop = False
        '
        'btnOuterEdit
        '
        Me.btnOuterEdit.Image = CType(resources.GetObject("btnOuterEdit.Image"), System.Drawing.Image)
        Me.btnOuterEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOuterEdit.Location = New System.Drawing.Point(354, 4)
        Me.btnOuterEdit.Name = "btnOuterEdit"
        Me.btnOuterEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnOuterEdit.TabIndex = 2
        Me.btnOuterEdit.Text = "Edit"
        '
        'lboxExRing
        '
        Me.lboxExRing.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxExRing.Location = New System.Drawing.Point(11, 22)
        Me.lboxExRing.Name = "lboxExRing"
        Me.lboxExRing.Size = New System.Drawing.Size(360, 91)
        Me.lboxExRing.TabIndex = 4
        '
        'btnExAdd
        '
        Me.btnExAdd.Image = My.Resources.file_new_16x16
        Me.btnExAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExAdd.Location = New System.Drawing.Point(134, 119)
        Me.btnExAdd.Name = "btnExAdd"
        Me.btnExAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnExAdd.TabIndex = 5
        Me.btnExAdd.Text = "Add"
        '
        'btnExEdit
        '
        Me.btnExEdit.Enabled = False
        Me.btnExEdit.Image = CType(resources.GetObject("btnExEdit.Image"), System.Drawing.Image)
        Me.btnExEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExEdit.Location = New System.Drawing.Point(215, 119)
        Me.btnExEdit.Name = "btnExEdit"
        Me.btnExEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnExEdit.TabIndex = 6
        Me.btnExEdit.Text = "Edit"
        '
        'btnExDel
        '
        Me.btnExDel.Enabled = False
        Me.btnExDel.Image = My.Resources.file_del_16x16
        Me.btnExDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExDel.Location = New System.Drawing.Point(296, 119)
        Me.btnExDel.Name = "btnExDel"
        Me.btnExDel.Size = New System.Drawing.Size(75, 23)
        Me.btnExDel.TabIndex = 7
        Me.btnExDel.Text = "Delete"
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(273, 192)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(354, 192)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lboxExRing)
        Me.Panel1.Controls.Add(Me.btnExAdd)
        Me.Panel1.Controls.Add(Me.btnExEdit)
        Me.Panel1.Controls.Add(Me.btnExDel)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(15, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(414, 151)
        Me.Panel1.TabIndex = 3
        Me.Panel1.TabStop = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "G-Polygon Exclusion Ring(s)"
        '
        'button_example
        '
        Me.button_example.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(439, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 21
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmGPoly
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(561, 223)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnOuterEdit)
        Me.Controls.Add(Me.txtOuter)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmGPoly"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "G-Polygon"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
