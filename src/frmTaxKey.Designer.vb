<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaxKey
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaxKey))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTaxSource = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtTaxKeys = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lboxTaxKeys = New System.Windows.Forms.ListBox
        Me.btnAddKey = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Taxonomic Keyword Thesaurus"
        '
        'txtTaxSource
        '
        Me.txtTaxSource.Location = New System.Drawing.Point(15, 25)
        Me.txtTaxSource.Multiline = True
        Me.txtTaxSource.Name = "txtTaxSource"
        Me.txtTaxSource.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTaxSource.Size = New System.Drawing.Size(270, 50)
        Me.txtTaxSource.TabIndex = 1
        Me.txtTaxSource.Text = "None"
        Me.ToolTip1.SetToolTip(Me.txtTaxSource, "Reference to keyword thesaurus, if used")
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'txtTaxKeys
        '
        Me.txtTaxKeys.AcceptsReturn = True
        Me.txtTaxKeys.Location = New System.Drawing.Point(224, 96)
        Me.txtTaxKeys.Multiline = True
        Me.txtTaxKeys.Name = "txtTaxKeys"
        Me.txtTaxKeys.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTaxKeys.Size = New System.Drawing.Size(176, 225)
        Me.txtTaxKeys.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtTaxKeys, "1 keyword per line")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(221, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Taxonomic Keywords"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Pre-defined keywords"
        '
        'lboxTaxKeys
        '
        Me.lboxTaxKeys.Items.AddRange(New Object() {"collection", "multiple species", "single species", "amphibians", "animals", "bacteria", "fungi", "invertebrates", "lichens", "mammals", "mosses", "plants", "protists", "reptiles", "vegetation", "vertebrates", "viruses"})
        Me.lboxTaxKeys.Location = New System.Drawing.Point(15, 96)
        Me.lboxTaxKeys.Name = "lboxTaxKeys"
        Me.lboxTaxKeys.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lboxTaxKeys.Size = New System.Drawing.Size(112, 225)
        Me.lboxTaxKeys.TabIndex = 5
        '
        'btnAddKey
        '
        Me.btnAddKey.Image = My.Resources.Resources.file_new_16x16
        Me.btnAddKey.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddKey.Location = New System.Drawing.Point(133, 183)
        Me.btnAddKey.Name = "btnAddKey"
        Me.btnAddKey.Size = New System.Drawing.Size(75, 23)
        Me.btnAddKey.TabIndex = 6
        Me.btnAddKey.Text = "Add"
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Ok_16x16
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(244, 327)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.Cancel_16x16
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(325, 327)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(130, 209)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 112)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "(Or type in your own if pre-defined not adequate.)"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(296, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 21
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'frmTaxKey
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(418, 357)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnAddKey)
        Me.Controls.Add(Me.lboxTaxKeys)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTaxKeys)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTaxSource)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTaxKey"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Taxonomic Keywords"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTaxSource As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTaxKeys As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lboxTaxKeys As System.Windows.Forms.ListBox
    Friend WithEvents btnAddKey As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
End Class
