Public Class frmTabRasterInformation
    Dim editnode As New EditXML

    Private Sub frmTabRasterInformation_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        editXMLFile()
    End Sub

    Public Sub editXMLFile()
        ' rastinfo is cleared on every leave, so repeated leaves never duplicate it and a
        ' non-Raster method leaves none.
        editnode.Remove("/metadata/spdoinfo", "rastinfo")

        If frmMain.f31.cboxDirect.SelectedItem = "Raster" Then
            Dim rastinfo As String = ""

            rastinfo = ("<rasttype>" & cboxRasType.SelectedItem & "</rasttype>")
            ' Value.ToString writes digits without the displayed thousands separator, so 1,024 is
            ' written as 1024; as the counts' tooltip says, a zero count is left out.
            If numRasRow.Value > 0 Then rastinfo = (rastinfo + "<rowcount>" + numRasRow.Value.ToString + "</rowcount>")
            If numRasCol.Value > 0 Then rastinfo = (rastinfo + "<colcount>" + numRasCol.Value.ToString + "</colcount>")
            If numRasVert.Value > 0 Then rastinfo = (rastinfo + "<vrtcount>" + numRasVert.Value.ToString + "</vrtcount>")

            editnode.Add("/metadata/spdoinfo", "/direct", "rastinfo", rastinfo)
        End If

    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dHelp As New dialog_help("RasterInformation")
        dHelp.ShowDialog()
        dHelp.Dispose()

    End Sub
End Class
