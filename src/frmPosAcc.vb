Imports System.Globalization

Public Class frmPosAcc

    ' Entries are stored as value, delimiter, explanation, e.g. "5£Tested against 20 points".
    Private Const sPdelim As String = "£"
    Private sPosAcc As String
    Private bUpdate As Boolean

    Public Sub New(ByVal sPosAcc As String, ByVal sType As String)
        InitializeComponent()
        Me.sPosAcc = sPosAcc
        'Default to no update
        bUpdate = False
        ' A new entry is the delimiter alone, which gives an empty value and explanation.
        Dim asSplit() As String = Split(sPosAcc, sPdelim)
        txtValue.Text = asSplit(0)
        If asSplit.Length > 1 Then txtExplain.Text = asSplit(1)
        ' "H" or "V" only changes the captions.
        If sType = "V" Then
            Me.Text = Replace(Me.Text, "Horizontal", "Vertical")
            lblValue.Text = Replace(lblValue.Text, "Horizontal", "Vertical")
            lblExplain.Text = Replace(lblExplain.Text, "Horizontal", "Vertical")
        End If
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getPosAcc() As String
        Return sPosAcc
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim dValue As Double
        ' The value is a real number of metres, written with a decimal point, e.g. "2.5".
        If Not Double.TryParse(txtValue.Text.Trim, NumberStyles.Float, CultureInfo.InvariantCulture, dValue) _
                OrElse dValue < 0 OrElse Double.IsInfinity(dValue) Then
            MessageBox.Show("The accuracy value must be a number of metres, 0 or more.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The delimiter in the explanation would split the entry into more than two parts.
        If txtExplain.Text.Trim = "" Or txtExplain.Text.Contains(sPdelim) Then
            MessageBox.Show("An explanation is required (without the " & sPdelim & " character).", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        sPosAcc = txtValue.Text.Trim & sPdelim & txtExplain.Text.Trim
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' sPosAcc keeps the text passed in.
        bUpdate = False
        Me.Close()
    End Sub

End Class
