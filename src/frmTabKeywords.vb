' Keeps four Public Shared lists of keyword entries (theme, place, stratum, temporal) and shows
' each list in its own list box, one readable line per entry. Each entry is a thesaurus name and a
' keyword list separated by sKdelim, joined by sPdelim. For each kind, the Add, Edit and Delete
' handlers open frmKeywords modally and take its getKeyDesc string only when getChanged is True.
' They change the collection and the list box at the same index, so item i of the box shows entry
' i of the collection. When focus leaves Me, editXMLFile removes the four keyword node kinds under
' /metadata/idinfo/keywords and adds one node per stored entry. The SelectedIndexChanged handlers
' enable Edit and Delete only while an item is selected, and each Edit and Delete handler disables
' them again when it ends.
Imports System.Collections.Specialized
Public Class frmTabKeywords
    ''' <summary>
    ''' Entries are stored raw, as thesaurus &amp; sPdelim &amp; keywords. Being Shared, one set of
    ''' lists serves every instance of the class, and editXMLFile reads these lists rather than the
    ''' list boxes.
    ''' </summary>
    Public Shared sKeyTheme As StringCollection = New StringCollection
    Public Shared sKeyPlace As StringCollection = New StringCollection
    Public Shared sKeyStratum As StringCollection = New StringCollection
    Public Shared sKeyTemporal As StringCollection = New StringCollection

    'delimiters: keywords are separated by line breaks, the thesaurus by the pound sign
    Public Shared sKdelim As String = vbCrLf
    Public Shared sPdelim As String = "£"
    ''' <summary>
    ''' Used only by editXMLFile to remove and add keyword nodes. Unlike the four lists, there is
    ''' one per instance.
    ''' </summary>
    Private editNode As New EditXML

    ''' <summary>
    ''' The entry is appended at the end of both sKeyTheme and lboxKTheme, so the new item gets the
    ''' same index in each.
    ''' </summary>
    Private Sub btnThemeAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThemeAdd.Click
        Dim f As New frmKeywords("Theme")
        f.ShowDialog()
        'pull the thesaurus out of the delimited string
        If f.getChanged = True Then
            sKeyTheme.Add(f.getKeyDesc)
            ' Index 1 is read below, so getKeyDesc must contain sPdelim at least once; anything
            ' after a second sPdelim is not shown.
            Dim sArray() As String = Split(f.getKeyDesc, sPdelim)

            ' Worked example: "T£a" & vbCrLf & "b" splits into "T" and "a" & vbCrLf & "b", and
            ' after the Replace the line reads "thesaurus: T   keywords: a; b".
            Dim sD As String = "thesaurus: " & sArray(0) & "   keywords: " & sArray(1)
            sD = sD.Replace(sKdelim, "; ")
            lboxKTheme.Items.Add(sD)
        End If
    End Sub

    Private Sub btnThemeEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThemeEdit.Click
        Dim q As Integer = lboxKTheme.Items.Count
        Dim sel As Integer = lboxKTheme.SelectedIndex
        ' With exactly one item, that item is edited even when nothing is selected, because sel is
        ' forced to 0.
        If q = 1 Then
            sel = 0
        End If

        If sel = -1 Then
            'nothing selected display an error message
            MessageBox.Show("No theme selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The jump skips the dialog but still runs XitSub, so the buttons end up disabled on
            ' the error path too.
            GoTo XitSub
        End If

        'grab the string from the collection and pass to the  keyword control
        Dim s As String = sKeyTheme.Item(sel)
        ' The dialog is seeded with the stored raw string, not the list box text, so frmKeywords
        ' gets the thesaurus and the line-break keyword list unchanged.
        Dim f As New frmKeywords("Theme", s)
        Dim sArray() As String
        Dim sD As String
        f.ShowDialog()
        If f.getChanged = True Then
            ' Insert at sel followed by RemoveAt sel + 1 replaces the entry in place. The new
            ' entry pushes the old one to sel + 1, which is then dropped. For example, sel = 2 in
            ' a list of 4 leaves the new entry at index 2 and the count at 4.
            sKeyTheme.Insert(sel, f.getKeyDesc)
            sKeyTheme.RemoveAt(sel + 1)
            sArray = Split(f.getKeyDesc, sPdelim)
            sD = "thesaurus: " & sArray(0) & "   keywords: " & sArray(1)
            sD = sD.Replace(sKdelim, "; ")
            ' The list box line is replaced the same way, which keeps it paired with sKeyTheme by
            ' index.
            lboxKTheme.Items.Insert(sel, sD)
            lboxKTheme.Items.RemoveAt(sel + 1)
        End If
XitSub:
        ' Reached on both the success and the error path. The buttons come back on only when
        ' lboxKTheme_SelectedIndexChanged sees a selected item.
        btnThemeEdit.Enabled = False
        btnThemeDelete.Enabled = False
    End Sub

    Private Sub btnThemeDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThemeDelete.Click
        Dim i As Integer = 0
        i = lboxKTheme.SelectedIndex
        ' Delete has no single-item shortcut like Edit, so a list with no selection always takes
        ' the error branch.
        If i = -1 Then
            'nothing selected display an error message
            MessageBox.Show("No theme selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            'remove the element from the collection and the item from the listbox
            sKeyTheme.RemoveAt(i)
            ' Removing at the same index in both places shifts each later entry down by one in
            ' each, which keeps them paired.
            lboxKTheme.Items.RemoveAt(i)
        End If

        btnThemeEdit.Enabled = False
        btnThemeDelete.Enabled = False

    End Sub

    ''' <summary>
    ''' Same flow as btnThemeAdd_Click, for sKeyPlace and lboxKPlace.
    ''' </summary>
    Private Sub btnPlaceAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlaceAdd.Click
        Dim f As New frmKeywords("Place")
        f.ShowDialog()
        'pull the thesaurus out of the delimited string
        If f.getChanged = True Then
            sKeyPlace.Add(f.getKeyDesc)
            Dim sArray() As String = Split(f.getKeyDesc, sPdelim)

            Dim sD As String = "thesaurus: " & sArray(0) & "   keywords: " & sArray(1)
            sD = sD.Replace(sKdelim, "; ")
            lboxKPlace.Items.Add(sD)
        End If
    End Sub

    Private Sub btnPlaceEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlaceEdit.Click
        Dim q As Integer = lboxKPlace.Items.Count
        Dim sel As Integer = lboxKPlace.SelectedIndex
        ' As with themes, a single place entry is edited even when it is not selected.
        If q = 1 Then
            sel = 0
        End If
        If sel = -1 Then
            'nothing selected, display an error message
            MessageBox.Show("No place selected", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            GoTo XitSub
        End If

        'grab the string from the collection and pass to the  keyword control
        Dim s As String = sKeyPlace.Item(sel)
        Dim f As New frmKeywords("Place", s)
        Dim sArray() As String
        Dim sD As String
        f.ShowDialog()
        If f.getChanged = True Then
            ' This is an in-place replacement: the new entry goes in at sel and the old one,
            ' pushed to sel + 1, is removed. The list box below follows the same steps.
            sKeyPlace.Insert(sel, f.getKeyDesc)
            sKeyPlace.RemoveAt(sel + 1)
            sArray = Split(f.getKeyDesc, sPdelim)
            sD = "thesaurus: " & sArray(0) & "   keywords: " & sArray(1)
            sD = sD.Replace(sKdelim, "; ")
            lboxKPlace.Items.Insert(sel, sD)
            lboxKPlace.Items.RemoveAt(sel + 1)
        End If

XitSub:
        btnPlaceEdit.Enabled = False
        btnPlaceDelete.Enabled = False

    End Sub

    ''' <summary>
    ''' Same as the theme delete, for sKeyPlace and lboxKPlace.
    ''' </summary>
    Private Sub btnPlaceDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlaceDelete.Click
        Dim i As Integer = 0
        i = lboxKPlace.SelectedIndex
        If i = -1 Then
            'nothing selected display an error message
            MessageBox.Show("No place selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            'remove the element from the collection and the item from the listbox
            sKeyPlace.RemoveAt(i)
            lboxKPlace.Items.RemoveAt(i)
        End If
        btnPlaceEdit.Enabled = False
        btnPlaceDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Same flow as btnThemeAdd_Click, for sKeyStratum and lboxKStratum.
    ''' </summary>
    Private Sub btnStratumAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStratumAdd.Click
        Dim f As New frmKeywords("Stratum")
        f.ShowDialog()
        'pull the thesaurus out of the delimited string
        If f.getChanged = True Then
            sKeyStratum.Add(f.getKeyDesc)
            Dim sArray() As String = Split(f.getKeyDesc, sPdelim)

            Dim sD As String = "thesaurus: " & sArray(0) & "   keywords: " & sArray(1)
            sD = sD.Replace(sKdelim, "; ")
            lboxKStratum.Items.Add(sD)
        End If
    End Sub

    Private Sub btnStratumEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStratumEdit.Click
        Dim q As Integer = lboxKStratum.Items.Count
        Dim sel As Integer = lboxKStratum.SelectedIndex
        ' With one item, sel becomes 0, so that item is edited without being selected.
        If q = 1 Then
            sel = 0
        End If

        If sel = -1 Then
            'nothing selected, display an error message
            MessageBox.Show("No stratum selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            GoTo XitSub
        End If

        'grab the string from the collection and pass to the  keyword control
        Dim s As String = sKeyStratum.Item(sel)
        Dim f As New frmKeywords("Stratum", s)
        Dim sArray() As String
        Dim sD As String
        f.ShowDialog()
        If f.getChanged = True Then
            ' This keeps the stratum entry's index, so lboxKStratum stays paired with sKeyStratum.
            sKeyStratum.Insert(sel, f.getKeyDesc)
            sKeyStratum.RemoveAt(sel + 1)
            sArray = Split(f.getKeyDesc, sPdelim)
            sD = "thesaurus: " & sArray(0) & "   keywords: " & sArray(1)
            sD = sD.Replace(sKdelim, "; ")
            lboxKStratum.Items.Insert(sel, sD)
            lboxKStratum.Items.RemoveAt(sel + 1)
        End If

XitSub:
        btnStratumEdit.Enabled = False
        btnStratumDelete.Enabled = False

    End Sub

    ''' <summary>
    ''' Same as the theme delete, for the stratum list and collection.
    ''' </summary>
    Private Sub btnStratumDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStratumDelete.Click
        Dim i As Integer = 0
        i = lboxKStratum.SelectedIndex
        If i = -1 Then
            'nothing selected display an error message
            MessageBox.Show("No stratum selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            'remove the element from the collection and the item from the listbox
            sKeyStratum.RemoveAt(i)
            lboxKStratum.Items.RemoveAt(i)
        End If
        btnStratumEdit.Enabled = False
        btnStratumDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Same flow as btnThemeAdd_Click, for sKeyTemporal and lboxKTemporal.
    ''' </summary>
    Private Sub btnTemporalAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemporalAdd.Click
        Dim f As New frmKeywords("Temporal")
        f.ShowDialog()
        'pull the thesaurus out of the delimited string
        If f.getChanged = True Then
            sKeyTemporal.Add(f.getKeyDesc)
            Dim sArray() As String = Split(f.getKeyDesc, sPdelim)

            Dim sD As String = "thesaurus: " & sArray(0) & "   keywords: " & sArray(1)
            sD = sD.Replace(sKdelim, "; ")
            lboxKTemporal.Items.Add(sD)
        End If
    End Sub

    Private Sub btnTemporalEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemporalEdit.Click
        Dim q As Integer = lboxKTemporal.Items.Count
        Dim sel As Integer = lboxKTemporal.SelectedIndex
        If q = 1 Then
            ' Here the single item is selected in the list box instead of sel being set. That
            ' raises lboxKTemporal_SelectedIndexChanged, but sel was read above and keeps its
            ' earlier value for the check that follows.
            lboxKTemporal.SelectedIndex = 0
        End If
        If sel = -1 Then
            'nothing selected, display an error message
            MessageBox.Show("No temporal keyword set selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            GoTo XitSub
        End If

        'grab the string from the collection and pass to the  keyword control
        Dim s As String = sKeyTemporal.Item(sel)
        Dim f As New frmKeywords("Temporal", s)
        Dim sArray() As String
        Dim sD As String
        f.ShowDialog()
        If f.getChanged = True Then
            ' This replaces the temporal entry at sel without changing its position, matching the
            ' list box update below.
            sKeyTemporal.Insert(sel, f.getKeyDesc)
            sKeyTemporal.RemoveAt(sel + 1)
            sArray = Split(f.getKeyDesc, sPdelim)
            sD = "thesaurus: " & sArray(0) & "   keywords: " & sArray(1)
            sD = sD.Replace(sKdelim, "; ")
            lboxKTemporal.Items.Insert(sel, sD)
            lboxKTemporal.Items.RemoveAt(sel + 1)
        End If

XitSub:
        btnTemporalEdit.Enabled = False
        btnTemporalDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Same as the theme delete, for the temporal list and collection.
    ''' </summary>
    Private Sub btnTemporalDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemporalDelete.Click
        Dim i As Integer = 0
        i = lboxKTemporal.SelectedIndex
        If i = -1 Then
            'nothing selected display an error message
            MessageBox.Show("No temporal keyword set selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            'remove the element from the collection and the item from the listbox
            sKeyTemporal.RemoveAt(i)
            lboxKTemporal.Items.RemoveAt(i)
        End If
        btnTemporalEdit.Enabled = False
        btnTemporalDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Edit and Delete are usable only while an item is selected. The handlers above disable them
    ''' after each use, so the user must reselect.
    ''' </summary>
    Private Sub lboxKTheme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxKTheme.SelectedIndexChanged
        If lboxKTheme.SelectedItems.Count > 0 Then
            btnThemeEdit.Enabled = True
            btnThemeDelete.Enabled = True
        Else
            btnThemeEdit.Enabled = False
            btnThemeDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same enabling rule as for themes, for the place buttons.
    ''' </summary>
    Private Sub lboxKPlace_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxKPlace.SelectedIndexChanged
        If lboxKPlace.SelectedItems.Count > 0 Then
            btnPlaceEdit.Enabled = True
            btnPlaceDelete.Enabled = True
        Else
            btnPlaceEdit.Enabled = False
            btnPlaceDelete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same enabling rule as for themes, for the stratum buttons.
    ''' </summary>
    Private Sub lboxKStratum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxKStratum.SelectedIndexChanged
        If lboxKStratum.SelectedItems.Count > 0 Then
            btnStratumEdit.Enabled = True
            btnStratumDelete.Enabled = True
        Else
            btnStratumEdit.Enabled = False
            btnStratumDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This also runs when btnTemporalEdit_Click sets SelectedIndex to 0, which enables the
    ''' temporal buttons at that point.
    ''' </summary>
    Private Sub lboxKTemporal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxKTemporal.SelectedIndexChanged
        If lboxKTemporal.SelectedItems.Count > 0 Then
            btnTemporalEdit.Enabled = True
            btnTemporalDelete.Enabled = True
        Else
            btnTemporalEdit.Enabled = False
            btnTemporalDelete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' All four keyword kinds are removed first, then one node is added per entry in the four
    ''' Shared lists. The nodes are written from the collections alone; the list box text is not
    ''' used.
    ''' </summary>
    Sub editXMLFile()
        editNode.Remove("/metadata/idinfo/keywords", "theme")
        editNode.Remove("/metadata/idinfo/keywords", "place")
        editNode.Remove("/metadata/idinfo/keywords", "stratum")
        editNode.Remove("/metadata/idinfo/keywords", "temporal")
        'this is a four loop operation - reason being there could be 0 or more of theme, place, stratum, and temporal '

        '4th loop - temporal node loop
        Dim j1, j11 As Integer
        ' Counting down from Count to 1 visits the entries from last to first through index j1 -
        ' 1. When Count is 0 the body never runs and no temporal node is added.
        For j1 = sKeyTemporal.Count To 1 Step -1
            Dim s As String = sKeyTemporal.Item(j1 - 1)
            Dim tArray1() As String
            ' The one-character sPdelim is passed to String.Split as a Char separator, so
            ' tArray1(0) is the thesaurus and tArray1(1) is the keyword list.
            tArray1 = s.Split(sPdelim)
            Dim efTa As String
            ' The thesaurus text goes into tempkt as it stands, while each keyword below is
            ' trimmed.
            efTa = "<tempkt>" & tArray1(0) & "</tempkt>"
            Dim tArray11() As String
            ' The same conversion means only vbCr splits the keywords, so each keyword after the
            ' first begins with vbLf, which Trim removes. For example, "a" & vbCrLf & "b" gives
            ' "a" and vbLf & "b", written as tempkey "a" and "b". An empty keyword part, such as
            ' the one after the sKdelim that openIDkeywords puts after each keyword, is not written.
            tArray11 = tArray1(1).Split(sKdelim)
            For j11 = 0 To tArray11.GetLength(0) - 1
                If tArray11(j11).Trim <> "" Then efTa = efTa & "<tempkey>" & tArray11(j11).Trim & "</tempkey>"
            Next
            ' Each entry becomes its own temporal node. For example, "T£a" & vbCrLf & "b" gives
            ' <tempkt>T</tempkt><tempkey>a</tempkey><tempkey>b</tempkey>.
            editNode.Add("/metadata/idinfo/keywords", "temporal", "temporal", efTa)
        Next

        '3rd loop is the stratum node loop
        Dim j, k As Integer
        ' Stratum entries are also visited last to first, through index j - 1.
        For j = sKeyStratum.Count To 1 Step -1
            Dim s As String = sKeyStratum.Item(j - 1)
            Dim tArray() As String
            tArray = s.Split(sPdelim)
            Dim efTa As String
            efTa = "<stratkt>" & tArray(0) & "</stratkt>"
            Dim tArray1() As String
            ' As in the temporal loop, only the first character of sKdelim splits here, and Trim
            ' removes the line feed left at the start of each later keyword.
            tArray1 = tArray(1).Split(sKdelim)
            For k = 0 To tArray1.GetLength(0) - 1
                If tArray1(k).Trim <> "" Then efTa = efTa & "<stratkey>" & tArray1(k).Trim & "</stratkey>"
            Next
            ' One stratum node is added per entry, holding one stratkt and a stratkey element for
            ' each non-blank keyword.
            editNode.Add("/metadata/idinfo/keywords", "stratum", "stratum", efTa)
        Next

        '2nd loop is the place node
        Dim i, X As Integer
        ' Place entries are visited last to first, through index i - 1.
        For i = sKeyPlace.Count To 1 Step -1
            Dim s As String = sKeyPlace.Item(i - 1)
            Dim pArray() As String
            pArray = s.Split(sPdelim)
            Dim efPa As String
            efPa = "<placekt>" & pArray(0) & "</placekt>"
            Dim pArray1() As String
            ' Keywords are split and trimmed as in the loops above, and blank parts are skipped.
            pArray1 = pArray(1).Split(sKdelim)
            For X = 0 To pArray1.GetLength(0) - 1
                If pArray1(X).Trim <> "" Then efPa = efPa & "<placekey>" & pArray1(X).Trim & "</placekey>"
            Next
            ' One place node is added per entry, with a placekt element followed by its placekey
            ' elements.
            editNode.Add("/metadata/idinfo/keywords", "place", "place", efPa)
        Next

        '1st loop is the basic theme node
        Dim t, a As Integer
        ' Theme entries come last and are visited from the end of sKeyTheme back to index 0.
        For t = sKeyTheme.Count To 1 Step -1
            Dim s As String = sKeyTheme.Item(t - 1)
            Dim tArray() As String
            tArray = s.Split(sPdelim)
            Dim efTa As String
            efTa = "<themekt>" & tArray(0) & "</themekt>"
            Dim tArray1() As String
            ' Splitting and trimming work the same way as in the other three loops, so blank
            ' keywords produce no themekey element.
            tArray1 = tArray(1).Split(sKdelim)
            For a = 0 To tArray1.GetLength(0) - 1
                If tArray1(a).Trim <> "" Then efTa = efTa & "<themekey>" & tArray1(a).Trim & "</themekey>"
            Next
            ' One theme node is added per entry, holding themekt and its themekey elements.
            editNode.Add("/metadata/idinfo/keywords", "theme", "theme", efTa)
        Next


    End Sub

    'Keywords: save
    Private Sub frmTabKeywords_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' The document is written each time focus leaves, not after each Add, Edit or Delete, so
        ' changes made in the lists reach the XML only through this call.
        editXMLFile()
    End Sub

    'HELP BUTTON
    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Opens the keyword help modally, and the handler waits until that dialog is closed.
        Dim frm As New dialog_help("Keywords")
        frm.ShowDialog()
    End Sub
End Class
