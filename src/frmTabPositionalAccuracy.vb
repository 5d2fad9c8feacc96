' Keeps horizontal and vertical positional-accuracy entries in two shared string collections and
' shows them in matching list boxes. Each entry holds a value and an explanation joined by
' sPdelim. Every add, edit or delete, and leaving either report text box, calls editXMLFile. That
' method writes both report texts, calls EditNode.Remove for the quantitative nodes, then adds one
' node per collection entry. Handlers use each list box index to address its collection, so the
' two must stay in the same order and length.
Option Explicit On 
Option Strict On

Public Class frmTabPositionalAccuracy
    ''' <summary>
    ''' Shared, so entries outlive any one instance of the form. Each string is raw
    ''' "value£explanation", unlike the list box text.
    ''' </summary>
    Public Shared sHPosAcc As New System.Collections.Specialized.StringCollection
    Dim EditNode As New EditXML
    Public Shared sVPosAcc As New System.Collections.Specialized.StringCollection
    ''' <summary>
    ''' Every stored entry must contain this delimiter, because editXMLFile reads element 1 of the
    ''' split and a string without it would have only element 0.
    ''' </summary>
    Public Shared sPdelim As String = "£"

    Public Sub editXMLFile()  ' Changes the underlying xml file with all updates.
        ' The report text is trimmed and written on every call, so it is saved alongside any list
        ' change.
        EditNode.Edit("/metadata/dataqual/posacc/horizpa/horizpar", txtHorAccRpt.Text.Trim())
        EditNode.Edit("/metadata/dataqual/posacc/vertacc/vertaccr", txtVertAccRpt.Text.Trim())
        EditNode.Remove("/metadata/dataqual/posacc/horizpa", "qhorizpa")
        EditNode.Remove("/metadata/dataqual/posacc/vertacc", "qvertpa")

        Dim iH As Integer
        Dim sArray() As String
        Dim iV As Integer
        Dim sTArray() As String
        Dim delemi() As Char

        '##HORIZONTAL SUBSET -------------------
        For iH = sHPosAcc.Count To 1 Step -1
            Dim sHorPos As String = sHPosAcc.Item(iH - 1)
            delemi = New Char() {CChar(sPdelim)}
            sArray = sHorPos.Split(delemi)
            ' Only the explanation goes through SecurityElement.Escape, so "a & b" is written as
            ' "a &amp; b". The value is concatenated unescaped into the markup.
            EditNode.Add("/metadata/dataqual/posacc/horizpa", "/horizpar", "qhorizpa", "<horizpav>" & sArray(0) & "</horizpav><horizpae>" & System.Security.SecurityElement.Escape(sArray(1)) & "</horizpae>")
        Next

        '##VERTICAL SUBSET---------------
        For iV = sVPosAcc.Count To 1 Step -1
            Dim sVertPos As String = sVPosAcc.Item(iV - 1)
            delemi = New Char() {CChar(sPdelim)}
            sTArray = sVertPos.Split(delemi)
            EditNode.Add("/metadata/dataqual/posacc/vertacc", "/vertaccr", "qvertpa", "<vertaccv>" & sTArray(0) & "</vertaccv><vertacce>" & System.Security.SecurityElement.Escape(sTArray(1)) & "</vertacce>")
        Next
    End Sub

    Private Sub btnAddHPosAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddHPosAcc.Click
        Dim legDia As frmPosAcc
        ' Starts the dialog with the delimiter alone, i.e. an entry with empty value and
        ' explanation in the stored format.
        Dim sLegalStr As String = sPdelim
        legDia = New frmPosAcc(sLegalStr, "H")
        legDia.ShowDialog()
        If legDia.getUpdated = True Then
            sLegalStr = legDia.getPosAcc()
            sHPosAcc.Add(sLegalStr)
            ' Only the display copy is reformatted; "5£GPS survey" is listed as "5 m:  GPS survey"
            ' while the collection keeps the raw string.
            sLegalStr = Replace(sLegalStr, sPdelim, " m:  ")

            lboxHPosAcc.Items.Add(sLegalStr)
            editXMLFile()
        End If
        legDia.Dispose()
    End Sub

    Private Sub btnEditHPosAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditHPosAcc.Click
        Dim LBoxCount As Integer = lboxHPosAcc.Items.Count
        Dim lboxCurrentItem As Integer
        Dim legDia As frmPosAcc
        lboxCurrentItem = lboxHPosAcc.SelectedIndex
        ' With exactly one item the edit proceeds even when nothing is selected.
        If LBoxCount = 1 Then
            lboxCurrentItem = 0
        End If
        If lboxCurrentItem <> -1 Then
            Dim sLegalStr As String = sHPosAcc.Item(lboxCurrentItem)
            legDia = New frmPosAcc(sLegalStr, "H")
            legDia.ShowDialog()
            If legDia.getUpdated = True Then
                sLegalStr = legDia.getPosAcc()
                ' Remove then Insert at the same index replaces the entry in place, keeping the
                ' collection aligned with the list box.
                sHPosAcc.RemoveAt(lboxCurrentItem)
                sHPosAcc.Insert(lboxCurrentItem, sLegalStr)
                sLegalStr = Replace(sLegalStr, sPdelim, " m:  ")

                lboxHPosAcc.Items.RemoveAt(lboxCurrentItem)
                lboxHPosAcc.Items.Insert(lboxCurrentItem, sLegalStr)
                editXMLFile()
            End If
            legDia.Dispose()
            ' Buttons are disabled whether or not the dialog saved, so the user must reselect
            ' before the next edit or delete.
            btnEditHPosAcc.Enabled = False
            btnDelHPosAcc.Enabled = False
        Else
            MessageBox.Show("No Positional Assessment selected for editing!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub btnDelHPosAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelHPosAcc.Click
        Dim lboxCurrentItem As Integer
        lboxCurrentItem = lboxHPosAcc.SelectedIndex
        If lboxCurrentItem <> -1 Then
            ' Removing from the collection and the list box at the same index keeps both aligned
            ' before the node rewrite.
            sHPosAcc.RemoveAt(lboxCurrentItem)
            lboxHPosAcc.Items.RemoveAt(lboxCurrentItem)
            editXMLFile()
            btnEditHPosAcc.Enabled = False
            btnDelHPosAcc.Enabled = False
        Else
            MessageBox.Show("No Positional Assessment selected for deletion!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the horizontal add, but on sVPosAcc and lboxVPosAcc, with "V" passed to the
    ''' dialog.
    ''' </summary>
    Private Sub btnAddVPosAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddVPosAcc.Click
        Dim legDia As frmPosAcc
        Dim sLegalStr As String = sPdelim
        legDia = New frmPosAcc(sLegalStr, "V")
        legDia.ShowDialog()
        If legDia.getUpdated = True Then
            sLegalStr = legDia.getPosAcc()
            sVPosAcc.Add(sLegalStr)
            sLegalStr = Replace(sLegalStr, sPdelim, " m:  ")

            lboxVPosAcc.Items.Add(sLegalStr)
            editXMLFile()
        End If
        legDia.Dispose()
    End Sub

    ''' <summary>
    ''' Mirrors the horizontal edit, including editing the sole item when nothing is selected.
    ''' </summary>
    Private Sub btnEditVPosAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditVPosAcc.Click
        Dim LBoxCount As Integer = lboxVPosAcc.Items.Count
        Dim lboxCurrentItem As Integer
        Dim legDia As frmPosAcc
        lboxCurrentItem = lboxVPosAcc.SelectedIndex
        If LBoxCount = 1 Then
            lboxCurrentItem = 0
        End If
        If lboxCurrentItem <> -1 Then
            Dim sLegalStr As String = sVPosAcc.Item(lboxCurrentItem)
            legDia = New frmPosAcc(sLegalStr, "V")
            legDia.ShowDialog()
            If legDia.getUpdated = True Then
                sLegalStr = legDia.getPosAcc()
                sVPosAcc.RemoveAt(lboxCurrentItem)
                sVPosAcc.Insert(lboxCurrentItem, sLegalStr)
                sLegalStr = Replace(sLegalStr, sPdelim, " m:  ")

                lboxVPosAcc.Items.RemoveAt(lboxCurrentItem)
                lboxVPosAcc.Items.Insert(lboxCurrentItem, sLegalStr)
                editXMLFile()
            End If
            legDia.Dispose()
            btnEditVPosAcc.Enabled = False
            btnDelVPosAcc.Enabled = False
        Else
            MessageBox.Show("No Positional Assessment selected for editing!", "Assessment selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the horizontal delete for the vertical list.
    ''' </summary>
    Private Sub btnDelVPosAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelVPosAcc.Click
        Dim lboxCurrentItem As Integer
        lboxCurrentItem = lboxVPosAcc.SelectedIndex
        If lboxCurrentItem <> -1 Then
            sVPosAcc.RemoveAt(lboxCurrentItem)
            lboxVPosAcc.Items.RemoveAt(lboxCurrentItem)
            editXMLFile()
            btnEditVPosAcc.Enabled = False
            btnDelVPosAcc.Enabled = False
        Else
            MessageBox.Show("No Positional Assessment selected for deletion!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box rewrites the whole positional-accuracy section, not just this text.
    ''' </summary>
    Private Sub txtHorAccRpt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHorAccRpt.Leave
        editXMLFile()
    End Sub

    Private Sub txtVertAccRpt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVertAccRpt.Leave
        editXMLFile()
    End Sub

    ''' <summary>
    ''' Edit and delete are enabled only while an item is selected, so the delete handler's -1
    ''' branch runs only if selection is cleared by other means.
    ''' </summary>
    Private Sub lboxHPosAcc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lboxHPosAcc.SelectedIndexChanged
        If lboxHPosAcc.SelectedItems.Count > 0 Then
            btnEditHPosAcc.Enabled = True
            btnDelHPosAcc.Enabled = True
        Else
            btnEditHPosAcc.Enabled = False
            btnDelHPosAcc.Enabled = False
        End If
    End Sub

    Private Sub lboxVPosAcc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lboxVPosAcc.SelectedIndexChanged
        If lboxVPosAcc.SelectedItems.Count > 0 Then
            btnEditVPosAcc.Enabled = True
            btnDelVPosAcc.Enabled = True
        Else
            btnEditVPosAcc.Enabled = False
            btnDelVPosAcc.Enabled = False
        End If
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' The key passed here selects which help the dialog displays; the dialog is modal and is
        ' not disposed here.
        Dim dialog As New dialog_help("PositionalAccuracy")
        dialog.ShowDialog()
    End Sub
End Class
