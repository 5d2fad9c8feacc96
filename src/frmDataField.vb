''' <summary>
''' Dialog for one data field of an ASCII structure, held as one string: name £ missing value £
''' "width" or "delim" £ the width or the delimiter (frmASCII keeps the list).
''' </summary>
Public Class frmDataField

    ''' <summary>
    ''' Shared, as in the neighbouring dialogs; the constructor resets both.
    ''' </summary>
    Public Shared bUpdate As Boolean
    Public Shared sDataField As String
    Private Shared sPdelim As String = "£"

    Public Sub New(ByVal sField As String)
        InitializeComponent()
        bUpdate = False
        sDataField = sField
        ' A new field is "£££".
        Dim p() As String = Split(sField, sPdelim)
        txtName.Text = p(0)
        txtMissing.Text = p(1)
        rdoWidth.Checked = (p(2) = "width")
        rdoDelim.Checked = (p(2) = "delim")
        txtValue.Text = p(3)
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function
    Public Function getDataField() As String
        Return sDataField
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim iWidth As Integer
        If txtName.Text.Trim = "" Then
            MessageBox.Show("Data Field Name is required.", "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The file needs a width or a delimiter for every field; the open code takes only a width of 1 or more.
        If rdoWidth.Checked And Not (Integer.TryParse(txtValue.Text.Trim, iWidth) AndAlso iWidth >= 1) Then
            MessageBox.Show("Data Field Width must be a whole number of 1 or more.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Not rdoWidth.Checked And (Not rdoDelim.Checked Or txtValue.Text = "") Then
            MessageBox.Show("A Data Field Width or Delimiter is required.", "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A delimiter is kept as typed, as it may be a space.
        sDataField = txtName.Text.Trim & sPdelim & txtMissing.Text.Trim & sPdelim & _
            If(rdoWidth.Checked, "width" & sPdelim & iWidth.ToString, "delim" & sPdelim & txtValue.Text)
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' sDataField keeps the text passed in.
        bUpdate = False
        Me.Close()
    End Sub
End Class
