Public Class frmTabVerticalCoordinate
    Dim editnode As New EditXML

    ''' <summary>
    ''' Separates the resolution lines in both text boxes and is the delimiter editXMLFile splits
    ''' on.
    ''' </summary>
    Public Shared sKdelim As String = vbCrLf

    Private Sub btnAddAltRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAltRes.Click
        Dim ss As String
        Dim i As Integer
        Dim ssv As String = ""

        ss = numAltRes.Value.ToString
        i = 0
        ' Whole values get ".0" so each entry reads as a real number, for example 5 becomes 5.0.
        i = ss.IndexOf(".")
        If (i < 0) Then
            ss = ss & ".0"
        End If

        ssv = txtAltRes.Text
        If (ssv = "") Then
            ssv = ss
        Else
            ssv = ssv & sKdelim & ss
        End If
        txtAltRes.Text = ssv

    End Sub

    Private Sub btnClearAltRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAltRes.Click
        txtAltRes.Text = ""
        numAltRes.Value = 0
    End Sub


    Private Sub btnAddDepth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDepth.Click
        Dim ss As String
        Dim i As Integer
        Dim ssv As String = ""

        ss = numDepthRes.Value.ToString
        i = 0
        i = ss.IndexOf(".")
        If (i < 0) Then
            ss = ss & ".0"
        End If

        ssv = txtDepthRes.Text
        If (ssv = "") Then
            ssv = ss
        Else
            ssv = ssv & sKdelim & ss
        End If
        txtDepthRes.Text = ssv
    End Sub

    Private Sub btnClrDepthRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClrDepthRes.Click
        txtDepthRes.Text = ""
        numDepthRes.Value = 0

    End Sub

    ''' <summary>
    ''' The XML is written every time focus leaves this form.
    ''' </summary>
    Private Sub frmTabVerticalCoordinate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        editXMLFile()
    End Sub

    Public Sub editXMLFile()
        ' Lets put the Altitude System Definition in the XML file in the correct position
        editnode.Edit("/metadata/spref/vertdef/altsys/altdatum", cboxAltDatum.Text)
        editnode.Edit("/metadata/spref/vertdef/altsys/altunits", cboxAltUnits.SelectedItem)
        editnode.Edit("/metadata/spref/vertdef/altsys/altenc", cboxAltEncode.SelectedItem)

        ' The old altres entries are removed before the list is re-added, so each Leave rewrites
        ' them rather than appending.
        editnode.Remove("/metadata/spref/vertdef/altsys", "altres")

        Dim s As String = txtAltRes.Text
        Dim lines() As String
        ' Lines split on the line feed, which ends them with either line end; the Trim below
        ' strips a leftover CR. Empty pieces, such as the one after the line end that openSRaltitude
        ' puts after each value, are not written.
        lines = s.Split(CChar(vbLf))
        For ii As Integer = lines.GetUpperBound(0) To 0 Step -1
            If lines(ii).Trim() <> "" Then editnode.Add("/metadata/spref/vertdef/altsys", "/altdatum", "altres", lines(ii).Trim())
        Next

        ' Lets put the Depth System Definition in the XML file in the correct position
        editnode.Edit("/metadata/spref/vertdef/depthsys/depthdn", cboxDepthDatum.Text)
        editnode.Edit("/metadata/spref/vertdef/depthsys/depthdu", cboxDepthUnits.SelectedItem)
        editnode.Edit("/metadata/spref/vertdef/depthsys/depthem", cboxDepthEncode.SelectedItem)

        editnode.Remove("/metadata/spref/vertdef/depthsys", "depthres")

        Dim ss As String = txtDepthRes.Text
        Dim lines2() As String
        ' Same line-feed split, with no empty entry, as the altitude list.
        lines2 = ss.Split(CChar(vbLf))
        For jj As Integer = lines2.GetUpperBound(0) To 0 Step -1
            If lines2(jj).Trim() <> "" Then editnode.Add("/metadata/spref/vertdef/depthsys", "/depthdn", "depthres", lines2(jj).Trim())
        Next
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dialog As New dialog_help("VerticalCoordinate")
        dialog.ShowDialog()
    End Sub

End Class
