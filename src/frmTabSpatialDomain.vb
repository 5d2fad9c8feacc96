Imports System.Collections.Specialized
Imports System.Security

Public Class frmTabSpatialDomain
    Dim editnode As New EditXML

    ''' <summary>
    ''' Data-set G-polygons as kind/data pairs: for each polygon the outer ring, then each exclusion
    ''' ring. Kind is "string" (data is the gring text) or "points" (data is "lat lon£lat lon...").
    ''' </summary>
    Public Shared sDataSetGPoly As New StringCollection
    ''' <summary>
    ''' One entry per lboxGPoly row: the number of exclusion rings of that polygon.
    ''' </summary>
    Public Shared sCountGPoly As New StringCollection

    Const sSpdom As String = "/metadata/idinfo/spdom"

    ''' <summary>
    ''' Position in sDataSetGPoly of the first item of polygon k; each polygon takes two items
    ''' for its outer ring and two for each exclusion ring.
    ''' </summary>
    Private Function polyStart(ByVal k As Integer) As Integer
        Dim i As Integer
        Dim iStart As Integer = 0
        For i = 0 To k - 1
            iStart += 2 + 2 * CInt(sCountGPoly(i))
        Next
        Return iStart
    End Function

    ''' <summary>
    ''' One ring as gring text or as a list of grngpoin points.
    ''' </summary>
    Private Function ringXml(ByVal sKind As String, ByVal sData As String) As String
        Dim sXml As String = ""
        Dim sLatLon() As String
        If sKind = "string" Then
            Return "<gring>" & SecurityElement.Escape(sData) & "</gring>"
        End If
        For Each sPoint As String In sData.Split(CChar(frmMain.sPdelim))
            sLatLon = sPoint.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If sLatLon.Length = 2 Then
                sXml &= "<grngpoin><gringlat>" & sLatLon(0) & "</gringlat><gringlon>" & sLatLon(1) & "</gringlon></grngpoin>"
            End If
        Next
        Return sXml
    End Function

    ''' <summary>
    ''' List row of a polygon: the kind and the first 32 characters of its outer ring.
    ''' </summary>
    Private Function rowText(ByVal sKind As String, ByVal sData As String) As String
        Return (sKind & ": " & Microsoft.VisualBasic.Left(sData, 32)).Replace(frmMain.sPdelim, "  ")
    End Function

    Private Sub btnAddGPoly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGPoly.Click
        Dim gDialog As New frmGPoly()
        Dim sPoly As StringCollection

        gDialog.ShowDialog()
        sPoly = gDialog.getPolyCol()
        If gDialog.getChanged() And sPoly.Count >= 2 Then
            For Each sItem As String In sPoly
                sDataSetGPoly.Add(sItem)
            Next
            sCountGPoly.Add(((sPoly.Count - 2) \ 2).ToString)
            lboxGPoly.Items.Add(rowText(sPoly(0), sPoly(1)))
            editXMLFile()
        End If
    End Sub

    Private Sub btnEditGPoly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditGPoly.Click
        Dim k As Integer = lboxGPoly.SelectedIndex
        Dim i, iStart, iOld As Integer
        Dim sPoly As New StringCollection
        Dim gDialog As frmGPoly

        ' With a single polygon, it is edited even when nothing is selected.
        If lboxGPoly.Items.Count = 1 Then k = 0
        If k = -1 Then
            MessageBox.Show("No G-polygon selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' frmGPoly edits the collection it is given, even on Cancel, so it gets a copy.
        iStart = polyStart(k)
        iOld = 2 + 2 * CInt(sCountGPoly(k))
        For i = iStart To iStart + iOld - 1
            sPoly.Add(sDataSetGPoly(i))
        Next
        gDialog = New frmGPoly(sPoly)
        gDialog.ShowDialog()
        If gDialog.getChanged() And sPoly.Count >= 2 Then
            For i = 1 To iOld
                sDataSetGPoly.RemoveAt(iStart)
            Next
            For i = sPoly.Count - 1 To 0 Step -1
                sDataSetGPoly.Insert(iStart, sPoly(i))
            Next
            sCountGPoly(k) = ((sPoly.Count - 2) \ 2).ToString
            lboxGPoly.Items(k) = rowText(sPoly(0), sPoly(1))
            editXMLFile()
        End If
    End Sub

    Private Sub btnDelGPoly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelGPoly.Click
        Dim k As Integer = lboxGPoly.SelectedIndex
        Dim i, iStart As Integer

        If k = -1 Then
            MessageBox.Show("No G-polygon selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The polygon's rings, its count and its row are dropped together to stay aligned.
        iStart = polyStart(k)
        For i = 1 To 2 + 2 * CInt(sCountGPoly(k))
            sDataSetGPoly.RemoveAt(iStart)
        Next
        sCountGPoly.RemoveAt(k)
        lboxGPoly.Items.RemoveAt(k)

        btnDelGPoly.Enabled = False
        editXMLFile()
    End Sub

    Private Sub lboxGPoly_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxGPoly.SelectedIndexChanged
        btnDelGPoly.Enabled = (lboxGPoly.SelectedIndex > -1)
    End Sub

    ''' <summary>
    ''' The XML is written every time focus leaves this form.
    ''' </summary>
    Private Sub frmTabSpatialDomain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        editXMLFile()
    End Sub

    Public Sub editXMLFile()
        Dim k, i, iStart As Integer
        Dim sPoly As String

        editnode.Edit(sSpdom & "/descgeog", txtGeoExt.Text.Trim)
        editnode.Edit(sSpdom & "/bounding/westbc", numWestBC.Value.ToString)
        editnode.Edit(sSpdom & "/bounding/eastbc", numEastBC.Value.ToString)
        editnode.Edit(sSpdom & "/bounding/northbc", numNorthBC.Value.ToString)
        editnode.Edit(sSpdom & "/bounding/southbc", numSouthBC.Value.ToString)

        ' Bounding altitudes are written only when a unit or a non-zero altitude is given.
        editnode.Remove(sSpdom & "/bounding", "boundalt")
        If cboxIDaltDistU.Text.Trim <> "" OrElse numAltMin.Value <> 0 OrElse numAltMax.Value <> 0 Then
            editnode.Add(sSpdom & "/bounding", "/southbc", "boundalt", _
                "<altmin>" & numAltMin.Value.ToString & "</altmin><altmax>" & numAltMax.Value.ToString & "</altmax>" & _
                "<altunits>" & SecurityElement.Escape(cboxIDaltDistU.Text.Trim) & "</altunits>")
        End If

        ' Each dsgpoly is inserted right after bounding, so the last polygon goes first to keep
        ' the list order in the file.
        editnode.Remove(sSpdom, "dsgpoly")
        For k = sCountGPoly.Count - 1 To 0 Step -1
            iStart = polyStart(k)
            sPoly = "<dsgpolyo>" & ringXml(sDataSetGPoly(iStart), sDataSetGPoly(iStart + 1)) & "</dsgpolyo>"
            For i = 1 To CInt(sCountGPoly(k))
                sPoly &= "<dsgpolyx>" & ringXml(sDataSetGPoly(iStart + 2 * i), sDataSetGPoly(iStart + 2 * i + 1)) & "</dsgpolyx>"
            Next
            editnode.Add(sSpdom, "/bounding", "dsgpoly", sPoly)
        Next
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dialog As New dialog_help("SpatialDomain")
        dialog.ShowDialog()
    End Sub

End Class
