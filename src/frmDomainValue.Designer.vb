<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDomainValue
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
        Me.panelType = New System.Windows.Forms.Panel
        Me.rdoEnum = New System.Windows.Forms.RadioButton
        Me.rdoRange = New System.Windows.Forms.RadioButton
        Me.rdoCodeset = New System.Windows.Forms.RadioButton
        Me.rdoUnrep = New System.Windows.Forms.RadioButton
        Me.grpEnum = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEnumValue = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtEnumDef = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtEnumSource = New System.Windows.Forms.TextBox
        Me.grpRange = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMax = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtUnits = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtResolution = New System.Windows.Forms.TextBox
        Me.grpCodeset = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtCodesetName = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtCodesetSource = New System.Windows.Forms.TextBox
        Me.grpUnrep = New System.Windows.Forms.GroupBox
        Me.txtUnrep = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Domain Value Type"
        '
        'panelType
        '
        Me.panelType.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoEnum, Me.rdoRange, Me.rdoCodeset, Me.rdoUnrep})
        Me.panelType.Location = New System.Drawing.Point(12, 28)
        Me.panelType.Name = "panelType"
        Me.panelType.Size = New System.Drawing.Size(396, 26)
        Me.panelType.TabIndex = 1
        '
        'rdoEnum
        '
        Me.rdoEnum.Checked = True
        Me.rdoEnum.Location = New System.Drawing.Point(3, 3)
        Me.rdoEnum.Name = "rdoEnum"
        Me.rdoEnum.Size = New System.Drawing.Size(90, 20)
        Me.rdoEnum.TabIndex = 0
        Me.rdoEnum.Text = "Enumerated"
        '
        'rdoRange
        '
        Me.rdoRange.Location = New System.Drawing.Point(100, 3)
        Me.rdoRange.Name = "rdoRange"
        Me.rdoRange.Size = New System.Drawing.Size(70, 20)
        Me.rdoRange.TabIndex = 1
        Me.rdoRange.Text = "Range"
        '
        'rdoCodeset
        '
        Me.rdoCodeset.Location = New System.Drawing.Point(180, 3)
        Me.rdoCodeset.Name = "rdoCodeset"
        Me.rdoCodeset.Size = New System.Drawing.Size(80, 20)
        Me.rdoCodeset.TabIndex = 2
        Me.rdoCodeset.Text = "Codeset"
        '
        'rdoUnrep
        '
        Me.rdoUnrep.Location = New System.Drawing.Point(270, 3)
        Me.rdoUnrep.Name = "rdoUnrep"
        Me.rdoUnrep.Size = New System.Drawing.Size(120, 20)
        Me.rdoUnrep.TabIndex = 3
        Me.rdoUnrep.Text = "Unrepresentable"
        '
        'grpEnum
        '
        Me.grpEnum.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.txtEnumValue, Me.Label3, Me.txtEnumDef, Me.Label4, Me.txtEnumSource})
        Me.grpEnum.Location = New System.Drawing.Point(12, 60)
        Me.grpEnum.Name = "grpEnum"
        Me.grpEnum.Size = New System.Drawing.Size(396, 100)
        Me.grpEnum.TabIndex = 2
        Me.grpEnum.TabStop = False
        Me.grpEnum.Text = "Enumerated Domain"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Value"
        '
        'txtEnumValue
        '
        Me.txtEnumValue.Location = New System.Drawing.Point(130, 19)
        Me.txtEnumValue.Name = "txtEnumValue"
        Me.txtEnumValue.Size = New System.Drawing.Size(255, 20)
        Me.txtEnumValue.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Definition"
        '
        'txtEnumDef
        '
        Me.txtEnumDef.Location = New System.Drawing.Point(130, 45)
        Me.txtEnumDef.Name = "txtEnumDef"
        Me.txtEnumDef.Size = New System.Drawing.Size(255, 20)
        Me.txtEnumDef.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Definition Source"
        '
        'txtEnumSource
        '
        Me.txtEnumSource.Location = New System.Drawing.Point(130, 71)
        Me.txtEnumSource.Name = "txtEnumSource"
        Me.txtEnumSource.Size = New System.Drawing.Size(255, 20)
        Me.txtEnumSource.TabIndex = 5
        '
        'grpRange
        '
        Me.grpRange.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.txtMin, Me.Label6, Me.txtMax, Me.Label7, Me.txtUnits, Me.Label8, Me.txtResolution})
        Me.grpRange.Enabled = False
        Me.grpRange.Location = New System.Drawing.Point(12, 166)
        Me.grpRange.Name = "grpRange"
        Me.grpRange.Size = New System.Drawing.Size(396, 126)
        Me.grpRange.TabIndex = 3
        Me.grpRange.TabStop = False
        Me.grpRange.Text = "Range Domain"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Minimum"
        '
        'txtMin
        '
        Me.txtMin.Location = New System.Drawing.Point(130, 19)
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(255, 20)
        Me.txtMin.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Maximum"
        '
        'txtMax
        '
        Me.txtMax.Location = New System.Drawing.Point(130, 45)
        Me.txtMax.Name = "txtMax"
        Me.txtMax.Size = New System.Drawing.Size(255, 20)
        Me.txtMax.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 17)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Units of Measure"
        '
        'txtUnits
        '
        Me.txtUnits.Location = New System.Drawing.Point(130, 71)
        Me.txtUnits.Name = "txtUnits"
        Me.txtUnits.Size = New System.Drawing.Size(255, 20)
        Me.txtUnits.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 17)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Resolution"
        '
        'txtResolution
        '
        Me.txtResolution.Location = New System.Drawing.Point(130, 97)
        Me.txtResolution.Name = "txtResolution"
        Me.txtResolution.Size = New System.Drawing.Size(255, 20)
        Me.txtResolution.TabIndex = 7
        '
        'grpCodeset
        '
        Me.grpCodeset.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label9, Me.txtCodesetName, Me.Label10, Me.txtCodesetSource})
        Me.grpCodeset.Enabled = False
        Me.grpCodeset.Location = New System.Drawing.Point(12, 298)
        Me.grpCodeset.Name = "grpCodeset"
        Me.grpCodeset.Size = New System.Drawing.Size(396, 74)
        Me.grpCodeset.TabIndex = 4
        Me.grpCodeset.TabStop = False
        Me.grpCodeset.Text = "Codeset Domain"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Codeset Name"
        '
        'txtCodesetName
        '
        Me.txtCodesetName.Location = New System.Drawing.Point(130, 19)
        Me.txtCodesetName.Name = "txtCodesetName"
        Me.txtCodesetName.Size = New System.Drawing.Size(255, 20)
        Me.txtCodesetName.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 17)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Codeset Source"
        '
        'txtCodesetSource
        '
        Me.txtCodesetSource.Location = New System.Drawing.Point(130, 45)
        Me.txtCodesetSource.Name = "txtCodesetSource"
        Me.txtCodesetSource.Size = New System.Drawing.Size(255, 20)
        Me.txtCodesetSource.TabIndex = 3
        '
        'grpUnrep
        '
        Me.grpUnrep.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtUnrep})
        Me.grpUnrep.Enabled = False
        Me.grpUnrep.Location = New System.Drawing.Point(12, 378)
        Me.grpUnrep.Name = "grpUnrep"
        Me.grpUnrep.Size = New System.Drawing.Size(396, 74)
        Me.grpUnrep.TabIndex = 5
        Me.grpUnrep.TabStop = False
        Me.grpUnrep.Text = "Unrepresentable Domain"
        '
        'txtUnrep
        '
        Me.txtUnrep.Location = New System.Drawing.Point(10, 19)
        Me.txtUnrep.Multiline = True
        Me.txtUnrep.Name = "txtUnrep"
        Me.txtUnrep.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUnrep.Size = New System.Drawing.Size(375, 46)
        Me.txtUnrep.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(252, 462)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(333, 462)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmDomainValue
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(420, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpUnrep)
        Me.Controls.Add(Me.grpCodeset)
        Me.Controls.Add(Me.grpRange)
        Me.Controls.Add(Me.grpEnum)
        Me.Controls.Add(Me.panelType)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmDomainValue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Domain Value"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents panelType As System.Windows.Forms.Panel
    Friend WithEvents rdoEnum As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRange As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCodeset As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUnrep As System.Windows.Forms.RadioButton
    Friend WithEvents grpEnum As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEnumValue As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEnumDef As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEnumSource As System.Windows.Forms.TextBox
    Friend WithEvents grpRange As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMin As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMax As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtUnits As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtResolution As System.Windows.Forms.TextBox
    Friend WithEvents grpCodeset As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCodesetName As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCodesetSource As System.Windows.Forms.TextBox
    Friend WithEvents grpUnrep As System.Windows.Forms.GroupBox
    Friend WithEvents txtUnrep As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
