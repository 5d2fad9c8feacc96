<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabLineage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabLineage))
        Me.btnDelProc = New System.Windows.Forms.Button
        Me.btnEditProc = New System.Windows.Forms.Button
        Me.btnAddProc = New System.Windows.Forms.Button
        Me.lboxProcess = New System.Windows.Forms.ListBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.btnDelSource = New System.Windows.Forms.Button
        Me.btnEditSource = New System.Windows.Forms.Button
        Me.btnAddSource = New System.Windows.Forms.Button
        Me.lboxLinSource = New System.Windows.Forms.ListBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.btnDelMeth = New System.Windows.Forms.Button
        Me.btnEditMeth = New System.Windows.Forms.Button
        Me.btnAddMeth = New System.Windows.Forms.Button
        Me.lboxMeth = New System.Windows.Forms.ListBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.button_example = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnDelProc
        '
        Me.btnDelProc.Enabled = False
        Me.btnDelProc.Image = CType(resources.GetObject("btnDelProc.Image"), System.Drawing.Image)
        Me.btnDelProc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelProc.Location = New System.Drawing.Point(394, 358)
        Me.btnDelProc.Name = "btnDelProc"
        Me.btnDelProc.Size = New System.Drawing.Size(75, 23)
        Me.btnDelProc.TabIndex = 32
        Me.btnDelProc.Text = "Delete"
        '
        'btnEditProc
        '
        Me.btnEditProc.Enabled = False
        Me.btnEditProc.Image = CType(resources.GetObject("btnEditProc.Image"), System.Drawing.Image)
        Me.btnEditProc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditProc.Location = New System.Drawing.Point(313, 358)
        Me.btnEditProc.Name = "btnEditProc"
        Me.btnEditProc.Size = New System.Drawing.Size(75, 23)
        Me.btnEditProc.TabIndex = 31
        Me.btnEditProc.Text = "Edit"
        '
        'btnAddProc
        '
        Me.btnAddProc.Image = CType(resources.GetObject("btnAddProc.Image"), System.Drawing.Image)
        Me.btnAddProc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddProc.Location = New System.Drawing.Point(232, 358)
        Me.btnAddProc.Name = "btnAddProc"
        Me.btnAddProc.Size = New System.Drawing.Size(75, 23)
        Me.btnAddProc.TabIndex = 30
        Me.btnAddProc.Text = "Add"
        '
        'lboxProcess
        '
        Me.lboxProcess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxProcess.Location = New System.Drawing.Point(109, 261)
        Me.lboxProcess.Name = "lboxProcess"
        Me.lboxProcess.Size = New System.Drawing.Size(360, 91)
        Me.lboxProcess.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.lboxProcess, "Information about a single data processing event." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Can descri" & _
            "be process applied to an acquired data set or to raw data you collected.")
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(12, 261)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(96, 23)
        Me.Label94.TabIndex = 28
        Me.Label94.Text = "Process Step"
        '
        'btnDelSource
        '
        Me.btnDelSource.Enabled = False
        Me.btnDelSource.Image = CType(resources.GetObject("btnDelSource.Image"), System.Drawing.Image)
        Me.btnDelSource.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelSource.Location = New System.Drawing.Point(394, 232)
        Me.btnDelSource.Name = "btnDelSource"
        Me.btnDelSource.Size = New System.Drawing.Size(75, 23)
        Me.btnDelSource.TabIndex = 27
        Me.btnDelSource.Text = "Delete"
        '
        'btnEditSource
        '
        Me.btnEditSource.Enabled = False
        Me.btnEditSource.Image = CType(resources.GetObject("btnEditSource.Image"), System.Drawing.Image)
        Me.btnEditSource.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditSource.Location = New System.Drawing.Point(313, 232)
        Me.btnEditSource.Name = "btnEditSource"
        Me.btnEditSource.Size = New System.Drawing.Size(75, 23)
        Me.btnEditSource.TabIndex = 26
        Me.btnEditSource.Text = "Edit"
        '
        'btnAddSource
        '
        Me.btnAddSource.Image = CType(resources.GetObject("btnAddSource.Image"), System.Drawing.Image)
        Me.btnAddSource.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddSource.Location = New System.Drawing.Point(232, 232)
        Me.btnAddSource.Name = "btnAddSource"
        Me.btnAddSource.Size = New System.Drawing.Size(75, 23)
        Me.btnAddSource.TabIndex = 25
        Me.btnAddSource.Text = "Add"
        '
        'lboxLinSource
        '
        Me.lboxLinSource.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxLinSource.Location = New System.Drawing.Point(109, 135)
        Me.lboxLinSource.Name = "lboxLinSource"
        Me.lboxLinSource.Size = New System.Drawing.Size(360, 91)
        Me.lboxLinSource.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.lboxLinSource, "List of sources and a short discussion of the information contributed by each.")
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(12, 135)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(112, 23)
        Me.Label93.TabIndex = 23
        Me.Label93.Text = "Source Information"
        '
        'btnDelMeth
        '
        Me.btnDelMeth.Enabled = False
        Me.btnDelMeth.Image = CType(resources.GetObject("btnDelMeth.Image"), System.Drawing.Image)
        Me.btnDelMeth.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelMeth.Location = New System.Drawing.Point(394, 106)
        Me.btnDelMeth.Name = "btnDelMeth"
        Me.btnDelMeth.Size = New System.Drawing.Size(75, 23)
        Me.btnDelMeth.TabIndex = 22
        Me.btnDelMeth.Text = "Delete"
        '
        'btnEditMeth
        '
        Me.btnEditMeth.Enabled = False
        Me.btnEditMeth.Image = CType(resources.GetObject("btnEditMeth.Image"), System.Drawing.Image)
        Me.btnEditMeth.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditMeth.Location = New System.Drawing.Point(313, 106)
        Me.btnEditMeth.Name = "btnEditMeth"
        Me.btnEditMeth.Size = New System.Drawing.Size(75, 23)
        Me.btnEditMeth.TabIndex = 21
        Me.btnEditMeth.Text = "Edit"
        '
        'btnAddMeth
        '
        Me.btnAddMeth.Image = CType(resources.GetObject("btnAddMeth.Image"), System.Drawing.Image)
        Me.btnAddMeth.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddMeth.Location = New System.Drawing.Point(232, 106)
        Me.btnAddMeth.Name = "btnAddMeth"
        Me.btnAddMeth.Size = New System.Drawing.Size(75, 23)
        Me.btnAddMeth.TabIndex = 20
        Me.btnAddMeth.Text = "Add"
        '
        'lboxMeth
        '
        Me.lboxMeth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lboxMeth.Location = New System.Drawing.Point(109, 9)
        Me.lboxMeth.Name = "lboxMeth"
        Me.lboxMeth.Size = New System.Drawing.Size(360, 91)
        Me.lboxMeth.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.lboxMeth, "Information about a single step of field and/or laboratory work.")
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(12, 9)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(88, 23)
        Me.Label92.TabIndex = 18
        Me.Label92.Text = "Methodology"
        '
        'button_example
        '
        Me.button_example.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.button_example.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_example.Image = Global.MetaDoc.My.Resources.Resources.app_help_48x48
        Me.button_example.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.button_example.Location = New System.Drawing.Point(541, 12)
        Me.button_example.Name = "button_example"
        Me.button_example.Size = New System.Drawing.Size(110, 48)
        Me.button_example.TabIndex = 36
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
        'frmTabLineage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(663, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.button_example)
        Me.Controls.Add(Me.btnDelProc)
        Me.Controls.Add(Me.btnEditProc)
        Me.Controls.Add(Me.btnAddProc)
        Me.Controls.Add(Me.lboxProcess)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.btnDelSource)
        Me.Controls.Add(Me.btnEditSource)
        Me.Controls.Add(Me.btnAddSource)
        Me.Controls.Add(Me.lboxLinSource)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.btnDelMeth)
        Me.Controls.Add(Me.btnEditMeth)
        Me.Controls.Add(Me.btnAddMeth)
        Me.Controls.Add(Me.lboxMeth)
        Me.Controls.Add(Me.Label92)
        Me.Name = "frmTabLineage"
        Me.Text = "Lineage"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDelProc As System.Windows.Forms.Button
    Friend WithEvents btnEditProc As System.Windows.Forms.Button
    Friend WithEvents btnAddProc As System.Windows.Forms.Button
    Friend WithEvents lboxProcess As System.Windows.Forms.ListBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents btnDelSource As System.Windows.Forms.Button
    Friend WithEvents btnEditSource As System.Windows.Forms.Button
    Friend WithEvents btnAddSource As System.Windows.Forms.Button
    Friend WithEvents lboxLinSource As System.Windows.Forms.ListBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents btnDelMeth As System.Windows.Forms.Button
    Friend WithEvents btnEditMeth As System.Windows.Forms.Button
    Friend WithEvents btnAddMeth As System.Windows.Forms.Button
    Friend WithEvents lboxMeth As System.Windows.Forms.ListBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents button_example As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
