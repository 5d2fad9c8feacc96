Public Class frmMethodID
  ''' <summary>
  ''' Shared, so the result outlives the dialog and can be read through getKeyDesc after it
  ''' closes; every instance shares it.
  ''' </summary>
  Public Shared sKeyDesc As String = ""
  Public Shared sKdelim As String = "£"
  Public Shared bUpdate As Boolean = False
  Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    sKeyDesc = ""
    bUpdate = False
    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Sub New(ByVal sKeyToEdit As String)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.
    sKeyDesc = sKeyToEdit
    bUpdate = False
  End Sub

  Private Sub frmMethodID_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim m As Integer = 0
    Dim arr As String()
    If sKeyDesc = "" Then
      Exit Sub
    End If
    ' Split at the first delimiter only: "None£soil" gives thesaurus "None"
    ' and keywords "soil"; without a delimiter only the thesaurus is set.
    arr = Split(sKeyDesc, sKdelim, 2)
    m = cboxThesaurus.FindStringExact(arr(0))
    ' A name not in the list is put in as typed text, which OK saves as it does a listed one.
    If m = -1 Then
      cboxThesaurus.SelectedText = arr(0)
    Else
      cboxThesaurus.SelectedIndex = m
    End If
    If arr.Length > 1 Then
      txtKeywords.Text = arr(1)
    End If
  End Sub

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    If txtKeywords.Text = "" Then
      MessageBox.Show("Need some keywords!", "Insufficient information", _
                          MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End If
    If cboxThesaurus.Text = "" Then
      cboxThesaurus.Text = "None"
    End If
    bUpdate = True
    ' Same layout Load splits, for example "None£soil".
    sKeyDesc = cboxThesaurus.Text + sKdelim + txtKeywords.Text
    Me.Close()
  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    bUpdate = False
    Me.Close()
  End Sub

  Private Sub txtKeywords_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeywords.TextChanged
    validateOK()
  End Sub

  Public Function getUpdated() As Boolean
    Return bUpdate
  End Function

  Public Function getKeyDesc() As String
    Return sKeyDesc
  End Function

  Private Sub cboxThesaurus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxThesaurus.SelectedIndexChanged, cboxThesaurus.TextChanged
    validateOK()
  End Sub

  Private Sub validateOK()
    ' Trim keeps whitespace-only keywords from enabling OK.
    If txtKeywords.Text.Trim = "" Or cboxThesaurus.Text.Trim = "" Then
      btnOK.Enabled = False
    Else
      btnOK.Enabled = True
    End If
  End Sub
  
  Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
    Dim d As New dialog_help("MethodID")
    d.ShowDialog()
    d.Dispose()
  End Sub
End Class
