Public Class frmTaxSysClass

    ' The dialog keeps its own references; a citation is only replaced, never changed, so the
    ' objects the tab passed in stay as they were on Cancel.
    Private oCite As CiteInfo
    Private bCiteLWC As Boolean
    Private oCiteLWC As CiteInfo
    Private sMods As String
    Private bUpdate As Boolean

    Public Sub New(ByVal oCite As CiteInfo, ByVal bCiteLWC As Boolean, ByVal oCiteLWC As CiteInfo, ByVal sMods As String)
        InitializeComponent()
        Me.oCite = oCite
        Me.bCiteLWC = bCiteLWC
        ' The tab stores the larger work citation even when its flag is False.
        Me.oCiteLWC = If(oCiteLWC, New CiteInfo)
        Me.sMods = sMods
        'Default to no update
        bUpdate = False
        txtMods.Text = sMods
        showCite()
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getCite() As CiteInfo
        Return oCite
    End Function

    Public Function getbCiteLWC() As Boolean
        Return bCiteLWC
    End Function

    Public Function getCiteLWC() As CiteInfo
        Return oCiteLWC
    End Function

    Public Function getMods() As String
        Return sMods
    End Function

    ' A citation without a title counts as not entered.
    Private Function hasCite() As Boolean
        Return Trim(oCite.Title) <> ""
    End Function

    Private Sub showCite()
        If hasCite() Then
            lblCite.Text = "Classification System Citation: " & oCite.Author & " — " & oCite.Title
        Else
            lblCite.Text = "Classification System Citation: (none)"
        End If
    End Sub

    Private Sub btnCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCite.Click
        Dim frmCite As New frmCiteInfo(oCite, oCiteLWC, bCiteLWC, frmMain.getTimeStyle())
        frmCite.ShowDialog()
        If frmCite.getUpdated Then
            oCite = frmCite.getNewCite
            bCiteLWC = frmCite.getLWC
            oCiteLWC = frmCite.getNewLWC
            showCite()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not hasCite() Then
            MessageBox.Show("A classification system citation is required.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        sMods = txtMods.Text.Trim
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub

End Class
