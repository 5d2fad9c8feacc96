Public Class frmAttribAcc

    ''' <summary>
    ''' Shared, so every instance reads and writes the same result; the constructor resets both
    ''' before each use.
    ''' </summary>
    Public Shared bUpdate As Boolean
    Public Shared sAttrib As String
    Private Shared sDelim As String = "£"

    Public Sub New(ByVal sInAttrib As String)
        InitializeComponent()
        'Store in attribute
        sAttrib = sInAttrib
        'Default to no update
        bUpdate = False
    End Sub

    Private Sub frmAttribAcc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Get data into form
        Dim asSplit() As String

        ' The incoming text must hold the value and explanation joined by the delimiter; without a
        ' delimiter there is no second element and reading asSplit(1) fails. Only the first
        ' delimiter splits, so the explanation may hold the delimiter too.
        asSplit = Split(sAttrib, sDelim, 2)
        ' An empty value is shown as "Unknown", so OK then depends only on the explanation.
        If asSplit(0) = "" Then
            txtValue.Text = "Unknown"
        Else
            txtValue.Text = asSplit(0)
        End If
        txtExplain.Text = asSplit(1)
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function
    Public Function getAttrib() As String
        Return sAttrib
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Validate
        If txtValue.Text = "" Or txtExplain.Text = "" Then
            MessageBox.Show("Both fields need to be filled in!", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txtValue.Text.Contains(sDelim) Then
            MessageBox.Show("The value may not contain the " & sDelim & " character!", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        'If OK then keep new attribute and return true
        bUpdate = True
        ' Stored as value, delimiter, explanation, e.g. "95%" and "Field check" give "95%£Field
        ' check". The value may not hold the delimiter, so its first occurrence ends the value.
        sAttrib = txtValue.Text & sDelim & txtExplain.Text
        'Close
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Cancel, keep source and return false
        bUpdate = False
        ' sAttrib keeps the text passed in, so getAttrib still returns the original.
        Me.Close()
    End Sub

    Private Sub txtValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.TextChanged
        'Check regrequired fields for content.
        checkRequiredFields()
    End Sub

    Private Sub txtExplain_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExplain.TextChanged
        'Check regrequired fields for content.
        checkRequiredFields()
    End Sub
    Private Sub checkRequiredFields()
        'Enable/disable the OK button depending on whether the required fields
        'have been populated with anything other than nothing or spaces only

        'Get the trimmed value from each of the required fields and check for contents
        If txtValue.Text.Trim = "" Or txtExplain.Text.Trim = "" Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If

    End Sub

    Private Sub txtValue_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValue.KeyDown
        '(Can't use Cancel button click event as this only happens on form Deactivate and strips text changed
        'info (Why is nothing ever simple!!). This way involves more leg work but retains simple command click events.
        'If escape key pressed then quit
        If e.KeyCode = Keys.Escape Then
            bUpdate = False
            Me.Close()
        End If

    End Sub

    Private Sub txtExplain_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExplain.KeyDown
        '(Can't use Cancel button click event as this only happens on form Deactivate and strips text changed
        'info (Why is nothing ever simple!!). This way involves more leg work but retains simple command click events.
        'If escape key pressed then quit
        If e.KeyCode = Keys.Escape Then
            bUpdate = False
            Me.Close()
        End If

    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click

        ' View the example documnent.
        Dim dialog_help As New dialog_help("AttribAcc")

        ' Show the form.
        dialog_help.ShowDialog()

    End Sub

End Class
