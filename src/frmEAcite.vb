''' <summary>
''' Lets the user view and edit one citation string. The constructor stores the incoming text, Load
''' shows it in the text box, and OK copies the edited text back and sets bUpdate to True, while
''' Cancel sets it to False. After the form closes, the caller reads getUpdated and getCite to learn
''' whether and how the citation changed.
''' </summary>
Public Class frmEAcite
    Public Shared sCite As String = ""
    Public Shared bUpdate As Boolean

    Public Sub New(ByVal inCitation As String)
        InitializeComponent()
        ' sCite is Shared, so every instance sees this value and it remains after the form closes,
        ' which getCite relies on.
        sCite = inCitation
    End Sub

    Private Sub frmEAcite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCite.Text = sCite
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        sCite = txtCite.Text
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub

    Private Sub txtCite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCite.TextChanged
        ' Enable or disable button depending on whether text was entered
        If txtCite.Text.Trim = "" Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getCite() As String
        Return sCite
    End Function

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Using d As New dialog_help("EAcite")
            d.ShowDialog()
        End Using
    End Sub
End Class
