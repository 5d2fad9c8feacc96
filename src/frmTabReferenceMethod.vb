''' <summary>
''' Saves the reference-method fields into the metadata document whenever the tab is left, and shows
''' or hides panels on two other tabs to match the Direct selection. Enter records the selection so
''' that Leave can tell whether it changed; if it did, any raster or point/vector info nodes are
''' removed. Raster shows f33's panel, Point or Vector shows f32's, and anything else hides both.
''' </summary>
Public Class frmTabReferenceMethod

    Dim editnode As New EditXML
    ''' <summary>
    ''' Holds the Direct selection captured on Enter, so each Leave compares against the value from
    ''' the start of this visit.
    ''' </summary>
    Private initialDirect As String = ""
    Private Sub frmTabReferenceMethod_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        editXMLFile()
    End Sub

    Public Sub editXMLFile()

        editnode.Edit("/metadata/spdoinfo/indspref", txtIndirect.Text.Trim)
        editnode.Edit("/metadata/spdoinfo/direct", cboxDirect.SelectedItem)

        'If the Direct selection has changed, we no longer need to include
        'these elements, since we are making major changes to the document nodes.
        If initialDirect <> cboxDirect.SelectedItem Then
            ' These run after Direct is written, so switching methods drops details the new method
            ' no longer uses.
            editnode.Remove("/metadata/spdoinfo", "rastinfo")
            editnode.Remove("/metadata/spdoinfo", "ptvctinf")
        End If

    End Sub


    Private Sub cboxDirect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxDirect.SelectedIndexChanged
        If cboxDirect.SelectedItem = "Raster" Then
            frmMain.f32.Panel12.Visible = False
            frmMain.f32.lblVector.Visible = True
            frmMain.f33.Panel10.Visible = True
            frmMain.f33.lblRaster.Visible = False
        ElseIf cboxDirect.SelectedItem = "Point" Or cboxDirect.SelectedItem = "Vector" Then
            frmMain.f32.Panel12.Visible = True
            frmMain.f32.lblVector.Visible = False
            frmMain.f33.Panel10.Visible = False
            frmMain.f33.lblRaster.Visible = True
        Else
            frmMain.f32.Panel12.Visible = False
            frmMain.f32.lblVector.Visible = True
            frmMain.f33.Panel10.Visible = False
            frmMain.f33.lblRaster.Visible = True
        End If
    End Sub

   
    Private Sub frmTabReferenceMethod_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        initialDirect = cboxDirect.SelectedItem
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dHelp As New dialog_help("ReferenceMethod")
        dHelp.ShowDialog()
    End Sub
End Class
