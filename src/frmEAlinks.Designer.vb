<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEAlinks
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRoot As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lboxBranch As System.Windows.Forms.ListBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

'NOTE: The following procedure is required by the Windows Form Designer
'It can be modified using the Windows Form Designer.  
'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEAlinks))
    Me.Label1 = New System.Windows.Forms.Label
    Me.txtRoot = New System.Windows.Forms.TextBox
    Me.Label2 = New System.Windows.Forms.Label
    Me.lboxBranch = New System.Windows.Forms.ListBox
    Me.btnOK = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(16, 24)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(40, 23)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Root"
    '
    'txtRoot
    '
    Me.txtRoot.Location = New System.Drawing.Point(56, 24)
    Me.txtRoot.Name = "txtRoot"
    Me.txtRoot.ReadOnly = True
    Me.txtRoot.Size = New System.Drawing.Size(200, 20)
    Me.txtRoot.TabIndex = 1
    Me.txtRoot.TabStop = False
    Me.txtRoot.Text = ""
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(16, 64)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(72, 16)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "Branches"
    '
    'lboxBranch
    '
    Me.lboxBranch.Location = New System.Drawing.Point(16, 80)
    Me.lboxBranch.Name = "lboxBranch"
    Me.lboxBranch.SelectionMode = System.Windows.Forms.SelectionMode.None
    Me.lboxBranch.Size = New System.Drawing.Size(240, 173)
    Me.lboxBranch.TabIndex = 3
    Me.lboxBranch.TabStop = False
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(152, 264)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.TabIndex = 4
    Me.btnOK.Text = "Close"
    '
    'frmEAlinks
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.AutoScroll = True
    Me.ClientSize = New System.Drawing.Size(272, 301)
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.lboxBranch)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.txtRoot)
    Me.Controls.Add(Me.Label1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frmEAlinks"
    Me.Text = "Attachments"
    Me.ResumeLayout(False)

End Sub

End Class
