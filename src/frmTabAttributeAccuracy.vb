Imports System.Collections.Specialized

Public Class frmTabAttributeAccuracy
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared across every instance of this tab. Each entry is "value£explanation", and entry i
    ''' always matches listbox row i.
    ''' </summary>
    Public Shared sAttribAcc As New StringCollection
    Public Shared sPdelim As String = "£"

    Private EditNode As New EditXML

    Private Sub txtAttribAcc_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAttribAcc.Leave
        editXMLFile()
    End Sub
    ''' <summary>
    ''' Rewrites all qattracc nodes from sAttribAcc on every call, so the XML mirrors the collection
    ''' after each add, edit, delete or leave.
    ''' </summary>
    Public Sub editXMLFile()
        'Add the general information:
        EditNode.Edit("/metadata/dataqual/attracc/attraccr", txtAttribAcc.Text.Trim)

        'Remove the old attracc information:
        EditNode.Remove("/metadata/dataqual/attracc", "qattracc")

        'Add the new attracc information:
        Dim I As Integer, sInfo() As String
        ' Walks from the last entry to the first; I - 1 turns the 1-based counter into an index,
        ' so Count 3 gives 2, 1, 0.
        For I = sAttribAcc.Count To 1 Step -1
            ' Each entry must hold the delimiter, or sInfo(1) is out of range. The explanation
            ' after the first delimiter may hold more.
            sInfo = Split(sAttribAcc(I - 1), sPdelim, 2)
            EditNode.Add("/metadata/dataqual/attracc", "/attraccr", "qattracc", _
            "<attraccv>" & sInfo(0) & "</attraccv><attracce>" & sInfo(1) & "</attracce>")
        Next
    End Sub
    Private Sub btnAddAttribAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAttribAcc.Click
        Dim frmAttribAcc As frmAttribAcc
        ' A lone delimiter is an entry with an empty value and an empty explanation.
        Dim sTempAttrib As String = sPdelim 'default the delim character
        frmAttribAcc = New frmAttribAcc(sTempAttrib) 'call new instance of form
        frmAttribAcc.ShowDialog()
        If frmAttribAcc.getUpdated Then 'add user into to both listbox & stringcollection
            sTempAttrib = frmAttribAcc.getAttrib
            sAttribAcc.Add(sTempAttrib)
            ' The shown text swaps the first delimiter for ":  ", so "95%£Checked" shows as "95%:
            ' Checked".
            sTempAttrib = Replace(sTempAttrib, sPdelim, ":  ", 1, 1, Microsoft.VisualBasic.CompareMethod.Binary)
            lboxAttribAcc.Items.Add(sTempAttrib)
            editXMLFile()
        End If
        frmAttribAcc.Dispose()
    End Sub
    Private Sub btnEditAttribAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditAttribAcc.Click
        Dim iRows As Integer, frmAttribAcc As frmAttribAcc
        Dim iSelectedIndex As Integer
        'Get number of Box Rows:
        iRows = lboxAttribAcc.Items.Count

        'Find out what the selected index is:
        iSelectedIndex = lboxAttribAcc.SelectedIndex
        'If number of rows = 1, then set the selected row (sSelectedIndex) to the only
        'row available:
        If iRows = 1 Then iSelectedIndex = 0
        'If no selected row, then give user warning:
        If iSelectedIndex = -1 Then
            MessageBox.Show("No Attribute Assessment selected for editing!", _
            "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub 'Now Exit sub since of no use!!
        End If

        'Now set the sTempAttrib and call up the form to edit that particular assessment:
        Dim sTempAttrib As String
        ' With one row, row 0 is edited even when nothing is selected.
        sTempAttrib = sAttribAcc(iSelectedIndex)
        frmAttribAcc = New frmAttribAcc(sTempAttrib)
        frmAttribAcc.ShowDialog()

        'Replace the old entry in the stringCollection with the new one.
        If frmAttribAcc.getUpdated Then
            sTempAttrib = frmAttribAcc.getAttrib()
            ' Removing and inserting at the same index keeps the entry's position.
            sAttribAcc.RemoveAt(iSelectedIndex)
            sAttribAcc.Insert(iSelectedIndex, sTempAttrib)
            'NB The listbox isn't cleared as one line is replaced and the position of
            'remaining lines remains unchanged.

            'now replace the edited line in the listbox:
            sTempAttrib = Replace(sTempAttrib, sPdelim, ":  ", _
            1, 1, Microsoft.VisualBasic.CompareMethod.Binary)
            lboxAttribAcc.Items.RemoveAt(iSelectedIndex)
            lboxAttribAcc.Items.Insert(iSelectedIndex, sTempAttrib)
            editXMLFile()
        End If
        frmAttribAcc.Dispose()

        'Must call the buttons disabled here:
        btnEditAttribAcc.Enabled = False
        btnDelAttribAcc.Enabled = False
    End Sub
    Private Sub btnDelAttribAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAttribAcc.Click
        'Find out what the selected index is:
        Dim iSelectedIndex As Integer
        iSelectedIndex = lboxAttribAcc.SelectedIndex
        'If no selected row, then give user warning:
        If iSelectedIndex = -1 Then
            MessageBox.Show("No Attribute Assessment selected for deletion!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub 'Now Exit sub since of no use!!
        End If

        ' Both lists drop the same index so they stay aligned.
        sAttribAcc.RemoveAt(iSelectedIndex)
        lboxAttribAcc.Items.RemoveAt(iSelectedIndex)

        editXMLFile()

        ' Edit and Delete stay off until SelectedIndexChanged sees a new selection.
        btnEditAttribAcc.Enabled = False
        btnDelAttribAcc.Enabled = False
    End Sub
    Private Sub lboxAttribAcc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lboxAttribAcc.SelectedIndexChanged
        'If the item is selected in the listbox, then the ability to delete or edit is enabled
        ' the user must select the item in listbox in order for selected to be anything other than nothing 
        If lboxAttribAcc.SelectedItems.Count > 0 Then
            btnEditAttribAcc.Enabled = True
            btnDelAttribAcc.Enabled = True
        Else
            btnEditAttribAcc.Enabled = False
            btnDelAttribAcc.Enabled = False
        End If
    End Sub
    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles button_example.Click
        Dim dialog As New dialog_help("AttributeAccuracy")
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub

End Class
