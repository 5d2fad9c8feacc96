''' <summary>
''' Writes the cloud-cover choice to /metadata/dataqual/cloud in the metadata document each time the
''' tab loses focus, and shows the percentage panel only while "% cover" is selected. If the
''' percentage option is checked, its number is saved; if the unknown option is checked, the word
''' Unknown is saved.
''' </summary>
Public Class frmTabCloudCover

    Dim editnode As New EditXML
    Private Sub frmTabCloudCover_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        editXMLFile()
    End Sub

    Public Sub editXMLFile()
        ' Stays empty when neither option is checked, and that is the value saved.
        Dim cloudValue As String = ""

        If rdoCloudUnk.Checked Then
            cloudValue = "Unknown"
        End If

        If rdoCloud.Checked Then
            cloudValue = numCloud.Value.ToString
        End If

        editnode.Edit("/metadata/dataqual/cloud", cloudValue)
    End Sub

    ''' <summary>
    ''' The percentage box is shown only while "% cover" is chosen, by the user or by Open.
    ''' </summary>
    Private Sub rdoCloud_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCloud.CheckedChanged, MyBase.Load
        pnlCloud.Visible = rdoCloud.Checked
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim form_ As New dialog_help("CloudCover")
        form_.ShowDialog()
    End Sub
End Class
