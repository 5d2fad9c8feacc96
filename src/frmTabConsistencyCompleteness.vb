''' <summary>
''' Saves the trimmed logic and completeness texts to their /metadata/dataqual nodes when either box
''' loses focus. Both nodes are rewritten each time, so leaving one box also saves the other.
''' </summary>
Public Class frmTabConsistencyCompleteness

    Dim editNode As New EditXML

    Private Sub txtLogic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLogic.Leave
        editXMLFile()
    End Sub

    Private Sub txtComplete_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComplete.Leave
        editXMLFile()
    End Sub

    Public Sub editXMLFile()
        editNode.Edit("/metadata/dataqual/logic", txtLogic.Text.Trim)
        editNode.Edit("/metadata/dataqual/complete", txtComplete.Text.Trim)

    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Opens the help dialog under the key "ConsistencyCompleteness" and waits until it is
        ' closed.
        Dim form_ As New dialog_help("ConsistencyCompleteness")
        form_.ShowDialog()

    End Sub
End Class
