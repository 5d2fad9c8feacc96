<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabKeywords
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabKeywords))
        Me.Label46 = New System.Windows.Forms.Label
        Me.btnTemporalDelete = New System.Windows.Forms.Button
        Me.btnTemporalEdit = New System.Windows.Forms.Button
        Me.btnTemporalAdd = New System.Windows.Forms.Button
        Me.lboxKTemporal = New System.Windows.Forms.ListBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.btnStratumDelete = New System.Windows.Forms.Button
        Me.btnStratumEdit = New System.Windows.Forms.Button
        Me.btnStratumAdd = New System.Windows.Forms.Button
        Me.lboxKStratum = New System.Windows.Forms.ListBox
        Me.btnPlaceDelete = New System.Windows.Forms.Button
        Me.btnPlaceEdit = New System.Windows.Forms.Button
        Me.btnPlaceAdd = New System.Windows.Forms.Button
        Me.lboxKPlace = New System.Windows.Forms.ListBox
        Me.btnThemeDelete = New System.Windows.Forms.Button
        Me.btnThemeEdit = New System.Windows.Forms.Button
        Me.btnThemeAdd = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.lboxKTheme = New System.Windows.Forms.ListBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(12, 229)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(56, 23)
        Me.Label46.TabIndex = 39
        Me.Label46.Text = "Temporal"
        '
        'btnTemporalDelete
        '
        Me.btnTemporalDelete.Enabled = False
        Me.btnTemporalDelete.Image = CType(resources.GetObject("btnTemporalDelete.Image"), System.Drawing.Image)
        Me.btnTemporalDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTemporalDelete.Location = New System.Drawing.Point(353, 274)
        Me.btnTemporalDelete.Name = "btnTemporalDelete"
        Me.btnTemporalDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnTemporalDelete.TabIndex = 38
        Me.btnTemporalDelete.Text = "Delete"
        '
        'btnTemporalEdit
        '
        Me.btnTemporalEdit.Enabled = False
        Me.btnTemporalEdit.Image = CType(resources.GetObject("btnTemporalEdit.Image"), System.Drawing.Image)
        Me.btnTemporalEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTemporalEdit.Location = New System.Drawing.Point(272, 274)
        Me.btnTemporalEdit.Name = "btnTemporalEdit"
        Me.btnTemporalEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnTemporalEdit.TabIndex = 37
        Me.btnTemporalEdit.Text = "Edit"
        '
        'btnTemporalAdd
        '
        Me.btnTemporalAdd.Image = CType(resources.GetObject("btnTemporalAdd.Image"), System.Drawing.Image)
        Me.btnTemporalAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTemporalAdd.Location = New System.Drawing.Point(191, 274)
        Me.btnTemporalAdd.Name = "btnTemporalAdd"
        Me.btnTemporalAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnTemporalAdd.TabIndex = 36
        Me.btnTemporalAdd.Text = "Add"
        '
        'lboxKTemporal
        '
        Me.lboxKTemporal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxKTemporal.Location = New System.Drawing.Point(68, 229)
        Me.lboxKTemporal.Name = "lboxKTemporal"
        Me.lboxKTemporal.Size = New System.Drawing.Size(360, 39)
        Me.lboxKTemporal.TabIndex = 35
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(12, 155)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(48, 23)
        Me.Label45.TabIndex = 34
        Me.Label45.Text = "Stratum"
        '
        'btnStratumDelete
        '
        Me.btnStratumDelete.Enabled = False
        Me.btnStratumDelete.Image = CType(resources.GetObject("btnStratumDelete.Image"), System.Drawing.Image)
        Me.btnStratumDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStratumDelete.Location = New System.Drawing.Point(353, 200)
        Me.btnStratumDelete.Name = "btnStratumDelete"
        Me.btnStratumDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnStratumDelete.TabIndex = 33
        Me.btnStratumDelete.Text = "Delete"
        '
        'btnStratumEdit
        '
        Me.btnStratumEdit.Enabled = False
        Me.btnStratumEdit.Image = CType(resources.GetObject("btnStratumEdit.Image"), System.Drawing.Image)
        Me.btnStratumEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStratumEdit.Location = New System.Drawing.Point(272, 200)
        Me.btnStratumEdit.Name = "btnStratumEdit"
        Me.btnStratumEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnStratumEdit.TabIndex = 32
        Me.btnStratumEdit.Text = "Edit"
        '
        'btnStratumAdd
        '
        Me.btnStratumAdd.Image = CType(resources.GetObject("btnStratumAdd.Image"), System.Drawing.Image)
        Me.btnStratumAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStratumAdd.Location = New System.Drawing.Point(191, 200)
        Me.btnStratumAdd.Name = "btnStratumAdd"
        Me.btnStratumAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnStratumAdd.TabIndex = 31
        Me.btnStratumAdd.Text = "Add"
        '
        'lboxKStratum
        '
        Me.lboxKStratum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxKStratum.Location = New System.Drawing.Point(68, 155)
        Me.lboxKStratum.Name = "lboxKStratum"
        Me.lboxKStratum.Size = New System.Drawing.Size(360, 39)
        Me.lboxKStratum.TabIndex = 30
        '
        'btnPlaceDelete
        '
        Me.btnPlaceDelete.Enabled = False
        Me.btnPlaceDelete.Image = CType(resources.GetObject("btnPlaceDelete.Image"), System.Drawing.Image)
        Me.btnPlaceDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPlaceDelete.Location = New System.Drawing.Point(353, 126)
        Me.btnPlaceDelete.Name = "btnPlaceDelete"
        Me.btnPlaceDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnPlaceDelete.TabIndex = 29
        Me.btnPlaceDelete.Text = "Delete"
        '
        'btnPlaceEdit
        '
        Me.btnPlaceEdit.Enabled = False
        Me.btnPlaceEdit.Image = CType(resources.GetObject("btnPlaceEdit.Image"), System.Drawing.Image)
        Me.btnPlaceEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPlaceEdit.Location = New System.Drawing.Point(272, 126)
        Me.btnPlaceEdit.Name = "btnPlaceEdit"
        Me.btnPlaceEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnPlaceEdit.TabIndex = 28
        Me.btnPlaceEdit.Text = "Edit"
        '
        'btnPlaceAdd
        '
        Me.btnPlaceAdd.Image = CType(resources.GetObject("btnPlaceAdd.Image"), System.Drawing.Image)
        Me.btnPlaceAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPlaceAdd.Location = New System.Drawing.Point(191, 126)
        Me.btnPlaceAdd.Name = "btnPlaceAdd"
        Me.btnPlaceAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnPlaceAdd.TabIndex = 27
        Me.btnPlaceAdd.Text = "Add"
        '
        'lboxKPlace
        '
        Me.lboxKPlace.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxKPlace.Location = New System.Drawing.Point(68, 81)
        Me.lboxKPlace.Name = "lboxKPlace"
        Me.lboxKPlace.Size = New System.Drawing.Size(360, 39)
        Me.lboxKPlace.TabIndex = 26
        '
        'btnThemeDelete
        '
        Me.btnThemeDelete.Enabled = False
        Me.btnThemeDelete.Image = CType(resources.GetObject("btnThemeDelete.Image"), System.Drawing.Image)
        Me.btnThemeDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnThemeDelete.Location = New System.Drawing.Point(353, 52)
        Me.btnThemeDelete.Name = "btnThemeDelete"
        Me.btnThemeDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnThemeDelete.TabIndex = 25
        Me.btnThemeDelete.Text = "Delete"
        Me.ToolTip1.SetToolTip(Me.btnThemeDelete, resources.GetString("btnThemeDelete.ToolTip"))
        '
        'btnThemeEdit
        '
        Me.btnThemeEdit.Enabled = False
        Me.btnThemeEdit.Image = CType(resources.GetObject("btnThemeEdit.Image"), System.Drawing.Image)
        Me.btnThemeEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnThemeEdit.Location = New System.Drawing.Point(272, 52)
        Me.btnThemeEdit.Name = "btnThemeEdit"
        Me.btnThemeEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnThemeEdit.TabIndex = 24
        Me.btnThemeEdit.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.btnThemeEdit, resources.GetString("btnThemeEdit.ToolTip"))
        '
        'btnThemeAdd
        '
        Me.btnThemeAdd.Image = CType(resources.GetObject("btnThemeAdd.Image"), System.Drawing.Image)
        Me.btnThemeAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnThemeAdd.Location = New System.Drawing.Point(191, 52)
        Me.btnThemeAdd.Name = "btnThemeAdd"
        Me.btnThemeAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnThemeAdd.TabIndex = 23
        Me.btnThemeAdd.Text = "Add"
        Me.ToolTip1.SetToolTip(Me.btnThemeAdd, resources.GetString("btnThemeAdd.ToolTip"))
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(12, 81)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 23)
        Me.Label44.TabIndex = 22
        Me.Label44.Text = "Place"
        '
        'lboxKTheme
        '
        Me.lboxKTheme.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxKTheme.Location = New System.Drawing.Point(68, 7)
        Me.lboxKTheme.Name = "lboxKTheme"
        Me.lboxKTheme.Size = New System.Drawing.Size(360, 39)
        Me.lboxKTheme.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.lboxKTheme, resources.GetString("lboxKTheme.ToolTip"))
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(12, 9)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(56, 24)
        Me.Label43.TabIndex = 20
        Me.Label43.Text = "Theme"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(476, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 40
        Me.button_example.Text = "EXAMPLE"
        Me.button_example.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.button_example.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'frmTabKeywords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(598, 510)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.btnTemporalDelete)
        Me.Controls.Add(Me.btnTemporalEdit)
        Me.Controls.Add(Me.btnTemporalAdd)
        Me.Controls.Add(Me.lboxKTemporal)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.btnStratumDelete)
        Me.Controls.Add(Me.btnStratumEdit)
        Me.Controls.Add(Me.btnStratumAdd)
        Me.Controls.Add(Me.lboxKStratum)
        Me.Controls.Add(Me.btnPlaceDelete)
        Me.Controls.Add(Me.btnPlaceEdit)
        Me.Controls.Add(Me.btnPlaceAdd)
        Me.Controls.Add(Me.lboxKPlace)
        Me.Controls.Add(Me.btnThemeDelete)
        Me.Controls.Add(Me.btnThemeEdit)
        Me.Controls.Add(Me.btnThemeAdd)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.lboxKTheme)
        Me.Controls.Add(Me.Label43)
        Me.Name = "frmTabKeywords"
        Me.Text = "Keywords"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents btnTemporalDelete As System.Windows.Forms.Button
    Friend WithEvents btnTemporalEdit As System.Windows.Forms.Button
    Friend WithEvents btnTemporalAdd As System.Windows.Forms.Button
    Friend WithEvents lboxKTemporal As System.Windows.Forms.ListBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents btnStratumDelete As System.Windows.Forms.Button
    Friend WithEvents btnStratumEdit As System.Windows.Forms.Button
    Friend WithEvents btnStratumAdd As System.Windows.Forms.Button
    Friend WithEvents lboxKStratum As System.Windows.Forms.ListBox
    Friend WithEvents btnPlaceDelete As System.Windows.Forms.Button
    Friend WithEvents btnPlaceEdit As System.Windows.Forms.Button
    Friend WithEvents btnPlaceAdd As System.Windows.Forms.Button
    Friend WithEvents lboxKPlace As System.Windows.Forms.ListBox
    Friend WithEvents btnThemeDelete As System.Windows.Forms.Button
    Friend WithEvents btnThemeEdit As System.Windows.Forms.Button
    Friend WithEvents btnThemeAdd As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents lboxKTheme As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
