' Keeps the lineage part of a metadata record (methods, source descriptions and process steps) in
' three shared collections, shows a one-line label for each in a list box, and writes them all
' back as XML. Adds and edits go through a modal dialog. After a confirmed change, and after each
' delete, the handler updates the collection item and the list row at the same position, then
' calls editXMLFile. editXMLFile removes every method, srcinfo and procstep node under the lineage
' path and rebuilds them from the collections. Each handler relies on row n of a list box being
' item n + 1 of its collection.
Option Strict Off
Option Explicit On

Public Class frmTabLineage

#Region "Class Variables"
    ''' <summary>
    ''' Shared by every instance of the form and read by editXMLFile. A VB Collection numbers items
    ''' from 1 while list box rows start at 0, so each handler adds one when going from a row to an
    ''' item.
    ''' </summary>
    Public Shared cMethods As New Collection
    ''' <summary>
    ''' Holds source entries in the same order as the rows of lboxLinSource.
    ''' </summary>
    Public Shared cSources As New Collection
    ''' <summary>
    ''' Holds process steps in the same order as the rows of lboxProcess.
    ''' </summary>
    Public Shared cProcess As New Collection

    ''' <summary>
    ''' Separates the methkt text from the keyword lines inside each MethodID entry. editXMLFile
    ''' splits only at the first occurrence, so any later one stays inside the keyword text.
    ''' </summary>
    Public Shared sPdelim As String = "£"
    ''' <summary>
    ''' Belongs to this instance; every removal and insert under the lineage path goes through it.
    ''' </summary>
    Dim EditNode As New EditXML

#End Region

#Region "Metadata Processing"
    ''' <summary>
    ''' Rebuilds the lineage from scratch: the three node kinds are removed first, then one node is
    ''' added per collection item, so an item deleted from a collection leaves no node behind. Each
    ''' loop walks its collection from the last item to the first.
    ''' </summary>
    Sub editXMLFile()

        EditNode.Remove("/metadata/dataqual/lineage", "method")
        EditNode.Remove("/metadata/dataqual/lineage", "srcinfo")
        EditNode.Remove("/metadata/dataqual/lineage", "procstep")

        Dim i As Integer
        For i = cMethods.Count To 1 Step -1
            Dim tmpMeth As MethodClass
            ' Collection.Item returns Object. Option Strict Off lets it narrow to MethodClass
            ' here, which throws at run time if the item is of another type.
            tmpMeth = cMethods.Item(i)
            Dim tmpstring As String = ""

            ' Free text goes through SecurityElement.Escape, which turns markup characters into
            ' entities, so a type such as "a < b" is written as "a &lt; b".
            tmpstring = "<methtype>" & System.Security.SecurityElement.Escape(tmpMeth.MethodType) & "</methtype>"

            Dim idx As Integer
            ' A method's identifiers and citations are appended to its string in list order.
            For idx = 1 To tmpMeth.MethodID.Count

                ' Each MethodID entry must hold sPdelim: text before its first one becomes methkt,
                ' all text after it the keyword lines. Without the delimiter keywords(1) does not
                ' exist and the rewrite throws.
                Dim keywords() As String = Split(tmpMeth.MethodID(idx - 1), sPdelim, 2)
                tmpstring = tmpstring & "<methodid><methkt>" & System.Security.SecurityElement.Escape(keywords(0)) & "</methkt>"

                ' Lines split on the line feed, which ends a typed line with either line end; the
                ' Trims strip a leftover carriage return and the line end that openDQ puts after
                ' the last keyword. Example: "a" & vbCrLf & "b" gives "a" & vbCr and "b", written
                ' as "a" and "b"; an empty line writes nothing.
                Dim ary() As String = keywords(1).Trim.Split(vbLf)
                Dim i2 As Integer
                For i2 = 1 To ary.Length
                    If ary(i2 - 1).Trim <> "" Then tmpstring = tmpstring & "<methkey>" & System.Security.SecurityElement.Escape(ary(i2 - 1).Trim) & "</methkey>"
                Next i2
                tmpstring = tmpstring & "</methodid>"

            Next idx

            tmpstring = tmpstring & "<methdesc>" & System.Security.SecurityElement.Escape(tmpMeth.MethodDesc) & "</methdesc>"

            Dim j As Integer
            ' Citations are fetched by a 1-based index up to CiteCount, while MethodID above is
            ' read at idx - 1. Each citation wraps the markup that createCiteInfo builds from the
            ' citation and its two LWC values in a methcite element.
            For j = 1 To tmpMeth.CiteCount
                tmpstring = tmpstring & "<methcite>"
                tmpstring = tmpstring & EditNode.createCiteInfo(tmpMeth.FetchCite(j), tmpMeth.FetchLWC_b(j), tmpMeth.FetchLWC(j))
                tmpstring = tmpstring + "</methcite>"
            Next j

            ' The children go in the order methtype, methodid (zero or more), methdesc, methcite
            ' (zero or more).
            EditNode.Add("/metadata/dataqual/lineage", "method", "method", tmpstring)

        Next i

        Dim k As Integer
        For k = cSources.Count To 1 Step -1
            Dim tmpSrc As SourceClass
            tmpSrc = cSources.Item(k)
            Dim tmpstring As String = ""

            tmpstring = ""

            tmpstring = tmpstring & "<srccite>"
            tmpstring = tmpstring & EditNode.createCiteInfo(tmpSrc.SourceCite, tmpSrc.boolLWC, tmpSrc.SourceLWC)
            tmpstring = tmpstring + "</srccite>"

            tmpstring = tmpstring + "<srcscale>" & tmpSrc.ScaleDenom & "</srcscale><typesrc>" & System.Security.SecurityElement.Escape(tmpSrc.Media) & "</typesrc>"

            tmpstring = tmpstring + "<srctime>"
            ' Gregorian chooses which EditXML builder formats the time period; the single and
            ' range flags are passed to either one unchanged.
            If tmpSrc.Gregorian Then
                tmpstring = tmpstring & EditNode.createTimeInfo(tmpSrc.TimePeriod, tmpSrc.boolSingle, tmpSrc.boolRange)
            Else
                tmpstring = tmpstring & EditNode.createGeoTimeInfo(tmpSrc.TimePeriod, tmpSrc.boolSingle, tmpSrc.boolRange)
            End If
            tmpstring = tmpstring + "<srccurr>" & System.Security.SecurityElement.Escape(tmpSrc.Currentness) & "</srccurr></srctime>"

            tmpstring = tmpstring + "<srccitea>" & System.Security.SecurityElement.Escape(tmpSrc.CiteAbbrv) & "</srccitea><srccontr>" & System.Security.SecurityElement.Escape(tmpSrc.Contrib) & "</srccontr>"

            EditNode.Add("/metadata/dataqual/lineage", "/method", "srcinfo", tmpstring)

        Next k

        Dim l As Integer
        For l = cProcess.Count To 1 Step -1
            Dim tmpProc As ProcessClass
            tmpProc = cProcess.Item(l)
            Dim tmpstring As String = ""
            tmpstring = "<procdesc>" & System.Security.SecurityElement.Escape(tmpProc.Description) & "</procdesc>"
            tmpstring = tmpstring + "<srcused>" & System.Security.SecurityElement.Escape(tmpProc.UsedAbbrv) & "</srcused>"
            tmpstring = tmpstring + "<procdate>" & tmpProc.ProcessDate & "</procdate>"
            tmpstring = tmpstring + "<proctime>" & tmpProc.ProcessTime & "</proctime>"
            tmpstring = tmpstring + "<srcprod>" & System.Security.SecurityElement.Escape(tmpProc.ProducedAbbrv) & "</srcprod>"

            ' A contact block is written only when a person or an organization is set. With both
            ' empty, the step has no proccont element.
            If tmpProc.ProcessContact.Person <> "" Or _
            tmpProc.ProcessContact.Organization <> "" Then
                tmpstring = tmpstring + "<proccont>"
                tmpstring = tmpstring + EditNode.createContactInfo(tmpProc.ProcessContact)
                tmpstring = tmpstring + "</proccont>"
            End If

            EditNode.Add("/metadata/dataqual/lineage", "/srcinfo", "procstep", tmpstring)
        Next l

    End Sub
#End Region

#Region "Methodlogy functions"

    ''' <summary>
    ''' Adds a method only if the dialog reports an update; cancelling leaves the collection, list
    ''' and XML untouched. The label is the type, a colon and two spaces, then at most 60 characters
    ''' of the description. For example, a 100-character description shows only its first 60
    ''' characters.
    ''' </summary>
    Private Sub btnAddMeth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddMeth.Click
        Dim tmpMethod As New MethodClass
        Dim sCategory As String = ""
        Dim Dialog As frmMethod = New frmMethod(tmpMethod, "N")
        Dialog.ShowDialog()
        If Dialog.getUpdated Then

            tmpMethod = Dialog.getMethod

            cMethods.Add(tmpMethod)
            sCategory = tmpMethod.MethodType & ":  " & Microsoft.VisualBasic.Left(tmpMethod.MethodDesc, 60)
            lboxMeth.Items.Add(sCategory)
            editXMLFile()
        End If
    End Sub

    Private Sub btnEditMeth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditMeth.Click

        Dim nMax As Integer = lboxMeth.Items.Count
        Dim nIndex As Integer = lboxMeth.SelectedIndex
        ' With a single row, the edit works on that row even when nothing is selected. With no
        ' rows, the index stays -1 and the error below is shown.
        If nMax = 1 Then nIndex = 0
        If nIndex = -1 Then
            MessageBox.Show("No Methodology selected for editing!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim tmpMeth As MethodClass
        tmpMeth = cMethods.Item(nIndex + 1)
        Dim sCategory As String = ""
        Dim Dialog As frmMethod = New frmMethod(tmpMeth, "E")
        Dialog.ShowDialog()
        If Dialog.getUpdated Then

            tmpMeth = Dialog.getMethod
            ' Replaces the item in place: inserting before position nIndex + 1 pushes the old item
            ' to nIndex + 2, which is then removed. Example: row 2 puts the new item at 3, and the
            ' old one moves to 4 and is removed.
            cMethods.Add(tmpMeth, , nIndex + 1)
            cMethods.Remove(nIndex + 2)
            sCategory = tmpMeth.MethodType & ":  " & Microsoft.VisualBasic.Left(tmpMeth.MethodDesc, 60)

            ' The row is replaced at the same position, so row n keeps matching item n + 1.
            lboxMeth.Items.RemoveAt(nIndex)
            lboxMeth.Items.Insert(nIndex, sCategory)
            editXMLFile()
        End If
        ' Edit and delete are disabled after every edit attempt, updated or not, until the list
        ' selection changes again.
        btnEditMeth.Enabled = False
        btnDelMeth.Enabled = False
    End Sub

    Private Sub btnDelMeth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelMeth.Click
        Dim nIndex As Integer = lboxMeth.SelectedIndex
        If nIndex = -1 Then
            MessageBox.Show("No Methodology selected for deletion!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Item nIndex + 1 and row nIndex are removed together so the two stay aligned.
        cMethods.Remove(nIndex + 1)

        lboxMeth.Items.RemoveAt(nIndex)
        editXMLFile()
        btnEditMeth.Enabled = False
        btnDelMeth.Enabled = False
    End Sub

#End Region

#Region "Source Information functions"
    ''' <summary>
    ''' Follows the same flow as btnAddMeth_Click. The label is the citation abbreviation, a colon
    ''' and two spaces, then up to 40 characters of the contributor text.
    ''' </summary>
    Private Sub btnAddSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSource.Click
        Dim tmpSource As New SourceClass
        Dim sCategory As String = ""
        Dim Dialog As frmSourceInfo = New frmSourceInfo(tmpSource)
        Dialog.ShowDialog()
        If Dialog.getUpdated Then
            tmpSource = Dialog.getSource
            cSources.Add(tmpSource)
            sCategory = tmpSource.CiteAbbrv & ":  " & Microsoft.VisualBasic.Left(tmpSource.Contrib, 40)
            lboxLinSource.Items.Add(sCategory)
            editXMLFile()
        End If
    End Sub

    Private Sub btnEditSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSource.Click

        Dim nMax As Integer = lboxLinSource.Items.Count
        Dim nIndex As Integer = lboxLinSource.SelectedIndex
        If nMax = 1 Then nIndex = 0
        If nIndex = -1 Then
            MessageBox.Show("No Source selected for editing!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' From here on, nIndex is the 1-based collection position, not the row.
        nIndex = nIndex + 1
        Dim tmpSource As SourceClass
        tmpSource = cSources.Item(nIndex)
        Dim sCategory As String = ""
        Dim Dialog As frmSourceInfo = New frmSourceInfo(tmpSource)
        Dialog.ShowDialog()
        If Dialog.getUpdated Then

            tmpSource = Dialog.getSource
            ' Inserts before position nIndex, then removes the old item, which now sits at nIndex
            ' + 1.
            cSources.Add(tmpSource, , nIndex)
            cSources.Remove(nIndex + 1)

            sCategory = tmpSource.CiteAbbrv & ":  " & Microsoft.VisualBasic.Left(tmpSource.Contrib, 40)

            ' Row nIndex - 1 is the edited row. The new label goes in front of it, and the old
            ' label, shifted to nIndex, is removed. Example: row 0 gives nIndex 1, so the code
            ' inserts at 0 and removes at 1.
            lboxLinSource.Items.Insert(nIndex - 1, sCategory)
            lboxLinSource.Items.RemoveAt(nIndex)
            editXMLFile()
        End If
        btnEditSource.Enabled = False
        btnDelSource.Enabled = False
    End Sub

    Private Sub btnDelSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelSource.Click

        Dim nIndex As Integer = lboxLinSource.SelectedIndex
        If nIndex = -1 Then
            MessageBox.Show("No Source selected for deletion!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Item nIndex + 1 and row nIndex are removed together, as with methods.
        cSources.Remove(nIndex + 1)

        lboxLinSource.Items.RemoveAt(nIndex)

        editXMLFile()
        btnEditSource.Enabled = False
        btnDelSource.Enabled = False
    End Sub

#End Region

#Region "Process Step functions"
    Private Sub btnAddProc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProc.Click
        Dim tmpProc As New ProcessClass
        Dim sCategory As String = ""
        Dim Dialog As frmProcessStep = New frmProcessStep(tmpProc)
        Dialog.ShowDialog()
        If Dialog.getUpdated Then

            tmpProc = Dialog.getProcess
            cProcess.Add(tmpProc)
            ' Process steps are labelled only by the first 60 characters of their description.
            sCategory = Microsoft.VisualBasic.Left(tmpProc.Description, 60)

            lboxProcess.Items.Add(sCategory)
            editXMLFile()
        End If
    End Sub

    Private Sub btnEditProc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditProc.Click

        Dim nMax As Integer = lboxProcess.Items.Count
        Dim nIndex As Integer = lboxProcess.SelectedIndex
        If nMax = 1 Then nIndex = 0
        If nIndex = -1 Then
            MessageBox.Show("No Process Step selected for editing!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Converted to the 1-based item position, as in btnEditSource_Click.
        nIndex = nIndex + 1
        Dim tmpProc As ProcessClass
        tmpProc = cProcess.Item(nIndex)
        Dim sCategory As String = ""
        Dim Dialog As frmProcessStep = New frmProcessStep(tmpProc)
        Dialog.ShowDialog()
        If Dialog.getUpdated Then

            tmpProc = Dialog.getProcess
            cProcess.Add(tmpProc, , nIndex)
            cProcess.Remove(nIndex + 1)
            sCategory = Microsoft.VisualBasic.Left(tmpProc.Description, 60)

            lboxProcess.Items.Insert(nIndex - 1, sCategory)
            lboxProcess.Items.RemoveAt(nIndex)
            editXMLFile()
        End If
        btnEditProc.Enabled = False
        btnDelProc.Enabled = False
    End Sub

    Private Sub btnDelProc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelProc.Click
        Dim nIndex As Integer = lboxProcess.SelectedIndex
        If nIndex = -1 Then
            MessageBox.Show("No Process Step selected for deletion!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        cProcess.Remove(nIndex + 1)

        lboxProcess.Items.RemoveAt(nIndex)
        editXMLFile()
        btnEditProc.Enabled = False
        btnDelProc.Enabled = False
    End Sub

#End Region

    ''' <summary>
    ''' Edit and delete are usable only while a row is selected; the source and process lists below
    ''' follow the same rule.
    ''' </summary>
    Private Sub lboxMeth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxMeth.SelectedIndexChanged
        If lboxMeth.SelectedItems.Count > 0 Then
            btnEditMeth.Enabled = True
            btnDelMeth.Enabled = True
        Else
            btnEditMeth.Enabled = False
            btnDelMeth.Enabled = False
        End If
    End Sub

    Private Sub lboxLinSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxLinSource.SelectedIndexChanged
        If lboxLinSource.SelectedItems.Count > 0 Then
            btnEditSource.Enabled = True
            btnDelSource.Enabled = True
        Else
            btnEditSource.Enabled = False
            btnDelSource.Enabled = False
        End If
    End Sub

    Private Sub lboxProcess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxProcess.SelectedIndexChanged
        If lboxProcess.SelectedItems.Count > 0 Then
            btnEditProc.Enabled = True
            btnDelProc.Enabled = True
        Else
            btnEditProc.Enabled = False
            btnDelProc.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The rewrite comes from the collections, so it replaces any method, srcinfo and procstep
    ''' nodes changed elsewhere.
    ''' </summary>
    Private Sub frmTabLineage_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        'if you leave this tab the save the data to the xml file
        editXMLFile()
    End Sub

    ''' <summary>
    ''' Opens the help dialog for the lineage section and waits until it is closed.
    ''' </summary>
    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles button_example.Click
        Dim dlg_help As New dialog_help("Lineage")
        dlg_help.ShowDialog()
        Return
    End Sub
End Class
