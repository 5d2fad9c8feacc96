' Leaving any of the five security fields writes all five current values into their metadata XML
' nodes through one shared EditXML instance, and the help button opens a modal help dialog.
Option Strict On
Public Class frmTabConstraintsSecurity

    ''' <summary>
    ''' Held for the form's lifetime, so every Leave handler edits through the same object.
    ''' </summary>
    Private editNode As New EditXML
    Private Sub txtMRaccess_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMRaccess.Leave
        editXMLFile()
    End Sub

    Private Sub txtMRuse_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMRuse.Leave
        editXMLFile()
    End Sub
    Private Sub txtMRClassSys_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMRClassSys.Leave
        editXMLFile()
    End Sub
    Private Sub txtMRSecDesc_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMRSecDesc.Leave
        editXMLFile()
    End Sub
    Private Sub cboxMRClass_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxMRClass.Leave
        editXMLFile()
    End Sub
    ''' <summary>
    ''' Rewrites all five nodes each time, not just the field that lost focus; text-box values are
    ''' trimmed first, so "  x " is stored as "x".
    ''' </summary>
    Public Sub editXMLFile()
        editNode.Edit("/metadata/metainfo/metac", txtMRaccess.Text.Trim)
        editNode.Edit("/metadata/metainfo/metuc", txtMRuse.Text.Trim)
        editNode.Edit("/metadata/metainfo/metsi/metscs", txtMRClassSys.Text.Trim)
        editNode.Edit("/metadata/metainfo/metsi/metshd", txtMRSecDesc.Text.Trim)
        ' The box's text, picked from the list or typed.
        editNode.Edit("/metadata/metainfo/metsi/metsc", cboxMRClass.Text)

    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click

        Dim newForm As dialog_help
        newForm = New dialog_help("ConstraintsSecurity")
        ' ShowDialog blocks until the dialog closes, so Dispose runs only afterward.
        newForm.ShowDialog()
        newForm.Dispose()

    End Sub
End Class
