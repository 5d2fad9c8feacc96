' Keeps a shared, 1-based Collection of EAoverClass entries in step with a list box that shows
' each entry's overview text. The add, edit and delete buttons change both together, so list index
' i always matches collection item i + 1. Entries are created and changed in the frmEAover dialog.
' When the control is left, editXMLFile rewrites the overview content under /metadata/eainfo from
' the collection.
Option Strict On
Option Explicit On

Public Class frmTabOverviewDescription
    Private editNode As New EditXML()

    ''' <summary>
    ''' Shared by every instance of this form; item n holds the entry shown at list row n - 1.
    ''' </summary>
    Public Shared cEAttrOver As New Collection
    Public Shared sKdelim As String = ControlChars.NewLine

    Private Sub btnAddEOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEOver.Click
        Dim f As frmEAover
        Dim eaov As EAoverClass
        Dim sOver As String = ""

        eaov = New EAoverClass
        f = New frmEAover(eaov)

        f.ShowDialog()

        If f.getUpdated Then
            eaov = f.getEAOver

            sOver = eaov.Overview

            ' Newlines become two spaces so the summary fits on one list row, and it is then cut
            ' to at most 80 characters.
            sOver = Replace(sOver, sKdelim, "  ")
            sOver = Microsoft.VisualBasic.Left(sOver, 80)
            cEAttrOver.Add(eaov)

            lboxOverView.Items.Add(sOver)
        End If

    End Sub

    Private Sub btnEditEOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditEOver.Click
        Dim f As frmEAover

        Dim idxEALast As Integer
        Dim idx As Integer

        Dim eaov As EAoverClass
        Dim sOver As String = ""

        idxEALast = lboxOverView.Items.Count()
        idx = lboxOverView.SelectedIndex

        'the listbox showing the descriptions may lose its selection,
        'so with a single entry that entry is edited.
        If (1 = idxEALast) Then
            idx = 0
        End If

        If (idx = -1) Then
            MessageBox.Show("No entity overview selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        eaov = CType(cEAttrOver.Item(idx + 1), EAoverClass)

        f = New frmEAover(eaov)

        f.ShowDialog()

        If f.getUpdated Then
            eaov = f.getEAOver
            sOver = eaov.Overview
            sOver = Replace(sOver, sKdelim, "  ")
            sOver = Microsoft.VisualBasic.Left(sOver, 80)
            ' The new item is inserted before the old one at position idx + 1, which pushes the
            ' old one to idx + 2 and removes it there. For example, editing row 2 replaces
            ' collection item 3. The list box makes the same swap with 0-based indexes.
            cEAttrOver.Add(eaov, , idx + 1)
            cEAttrOver.Remove(idx + 2)
            lboxOverView.Items.Insert(idx, sOver)
            lboxOverView.Items.RemoveAt(idx + 1)
        End If

        ' Both buttons stay disabled until a new selection re-enables them in
        ' lboxOverView_SelectedIndexChanged.
        btnEditEOver.Enabled = False
        btnDelEOver.Enabled = False

    End Sub

    Private Sub btnDelEOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelEOver.Click
        Dim idx As Integer
        idx = lboxOverView.SelectedIndex

        If (idx = -1) Then
            MessageBox.Show("No entity overview selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        cEAttrOver.Remove(idx + 1)
        lboxOverView.Items.RemoveAt(idx)

        btnEditEOver.Enabled = False
        btnDelEOver.Enabled = False
    End Sub

    Private Sub lboxOverView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxOverView.SelectedIndexChanged
        If (lboxOverView.SelectedItems.Count > 0) Then
            btnEditEOver.Enabled = True
            btnDelEOver.Enabled = True
        Else
            btnEditEOver.Enabled = False
            btnDelEOver.Enabled = False
        End If
    End Sub

    Private Sub frmTabOverviewDescription_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
        editXMLFile()
    End Sub

    Public Sub editXMLFile()
        Dim i As Integer
        Dim j As Integer
        Dim sAdd As String
        Dim eao As EAoverClass

        editNode.Remove("/metadata/eainfo", "overview")

        ' Each entry becomes one fragment: an escaped eaover element followed by one eadetcit
        ' element per detail cite.
        For i = cEAttrOver.Count To 1 Step -1
            eao = CType(cEAttrOver.Item(i), EAoverClass)
            sAdd = ""

            sAdd = sAdd & "<eaover>" & System.Security.SecurityElement.Escape(eao.Overview) & "</eaover>"
            For j = 1 To eao.DetailCite.Count
                ' DetailCite is indexed from 0 while the loop counts from 1, hence j - 1.
                sAdd = sAdd & "<eadetcit>" & System.Security.SecurityElement.Escape(eao.DetailCite.Item(j - 1)) & "</eadetcit>"
            Next

            editNode.Add("/metadata/eainfo", "/detailed", "overview", sAdd)
        Next

    End Sub


    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dlg_help = New dialog_help("OverviewDescription")
        dlg_help.ShowDialog()
    End Sub
End Class
