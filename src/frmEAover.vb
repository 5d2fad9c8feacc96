''' <summary>
''' Lets the user edit an overview text and a list of detail citations on a shared EAoverClass
''' object, which the caller must assign to oEAOver before the form loads. On load the text and
''' citations fill the text box and list box. The citation collection is then kept in step with the
''' list box by index through add, edit and delete, and new or changed citations come from
''' frmEAcite. OK writes the text and collection back and sets bUpdate, which callers read through
''' getUpdated, while Cancel clears it. validateOK enables OK only when the trimmed text is
''' non-empty and at least one citation exists.
''' </summary>
Public Class frmEAover

    Public Shared oEAOver As EAoverClass
    Public Shared bUpdate As Boolean
    Private Shared sOver As String
    Private Shared sCites As System.Collections.Specialized.StringCollection

    Private Sub frmEAover_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intCount As Integer = 0
        Dim I As Integer = 0

        txtOver.Text = oEAOver.Overview
        sCites = oEAOver.DetailCite
        lboxCite.Items.Clear()
        ' The upper bound is Count - 1, so an empty collection gives -1 and the loop below runs
        ' zero times.
        intCount = sCites.Count - 1

        For I = 0 To intCount
            lboxCite.Items.Add(sCites.Item(I))
        Next
        Call validateOK()

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim cite As String = ""
        Dim citeDlg As New frmEAcite(cite)
        citeDlg.ShowDialog()
        ' A citation is added only when the dialog reports an update, and it is appended to both
        ' the collection and the list box so their indexes still match.
        If citeDlg.getUpdated Then
            cite = citeDlg.getCite
            sCites.Add(cite)
            lboxCite.Items.Add(cite)
        End If
        Call validateOK()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim countItem As Integer = lboxCite.Items.Count
        Dim item As Integer = lboxCite.SelectedIndex
        Dim cite As String = ""

        ' With exactly one citation it is edited even when nothing is selected, so the error below
        ' fires only for an empty list or several items with none selected.
        If countItem = 1 Then
            item = 0    'set default to first one 
        End If
        If item = -1 Then
            MessageBox.Show("No detail citation selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        cite = sCites.Item(item)
        Dim editDlg As New frmEAcite(cite)
        editDlg.ShowDialog()
        If editDlg.getUpdated Then
            cite = editDlg.getCite
            ' This replaces the entry in place: for item 2, inserting at 2 pushes the old entry to
            ' 3, which RemoveAt(3) then drops, in both lists.
            sCites.Insert(item, cite)
            sCites.RemoveAt(item + 1)
            lboxCite.Items.Insert(item, cite)
            lboxCite.Items.RemoveAt(item + 1)
        End If
        ' Edit and Delete are disabled until lboxCite_SelectedIndexChanged enables them again on
        ' the next selection.
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        Call validateOK()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim item As Integer = lboxCite.SelectedIndex
        If item = -1 Then
            MessageBox.Show("No detail citation selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The same index is removed from both, which relies on the collection and the list box
        ' having identical order.
        sCites.RemoveAt(item)
        lboxCite.Items.RemoveAt(item)
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        Call validateOK()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtOver.Text = "" Then
            MessageBox.Show("Needs the overview information", "Insufficient description", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf sCites.Count = 0 Then
            MessageBox.Show("Needs at least one overview citation", "Insufficient description", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' The text and collection are written back only after both checks above pass.
            oEAOver.Overview = txtOver.Text
            oEAOver.DetailCite = sCites
            bUpdate = True
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The text box contents are not written back, and getUpdated reports False after this.
        bUpdate = False
        Me.Close()
    End Sub

    Private Sub lboxCite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxCite.SelectedIndexChanged
        ' Edit and Delete both act on a selected citation, so they are enabled only while one is
        ' selected.
        If lboxCite.SelectedItems.Count > 0 Then
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub

    Private Sub txtOver_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOver.TextChanged
        Call validateOK()
    End Sub

    Private Sub validateOK()
        If txtOver.Text.Trim = "" Or lboxCite.Items.Count = 0 Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getEAOver() As EAoverClass
        Return oEAOver
    End Function

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click

        ' == SHOW EXAMPLE DIALOG ==
        Dim dlgExamples As New MetaDoc.dialog_help("EAover")
        ' The dialog is shown modally, so this form waits until the examples dialog closes.
        dlgExamples.ShowDialog()

    End Sub
End Class
