Public Class frmPlanarAddMap
    ''' <summary>
    ''' Shared, so frmPlanar reads the result through the class name after the dialog closes.
    ''' </summary>
    Public Shared bUpdate As Boolean = False
    Public Shared sNewName As String = ""

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A True left by an earlier instance is not this one's result.
        bUpdate = False
        sNewName = ""
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtNewName.Text.Trim = "" Then
            MessageBox.Show("Please enter the name of the map projection.", "Map projection name", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        sNewName = txtNewName.Text.Trim
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub
End Class
