Partial Public Class frmBrowseGraphic
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so the result outlives this form and getBrowseG still returns it after Close.
    ''' </summary>
    Public Shared sBrowseG As String
    Public Shared sDelim As String = "£"
    ''' <summary>
    ''' Only OK and Cancel set this. The constructors keep the previous value.
    ''' </summary>
    Public Shared bUpdate As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' An empty string makes Load leave all fields blank.
        sBrowseG = ""

    End Sub

    Public Sub New(ByVal sToEdit As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        sBrowseG = sToEdit

    End Sub

    Private Sub frmBrowseGraphic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'fill in the form fields with details of the current element

        Dim i As Integer = 0

        If sBrowseG = "" Then

            Exit Sub

        End If

        ' The string must hold at least two delimiters, or splitBrowseG fails.
        Dim sAr() As String = splitBrowseG(sBrowseG)

        txtFilename.Text = sAr(0)
        txtDescribe.Text = sAr(1)

        ' FindString matches the stored code against the start of an item. An unmatched code stays
        ' as plain text with no selection, which keeps OK disabled until an item is picked.
        i = cboxFtype.FindString(sAr(2))
        If i = -1 Then
            cboxFtype.Text = sAr(2)
            cboxFtype.SelectedIndex = -1
        Else
            cboxFtype.SelectedIndex = i
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'User has clicked OK button - check data held in boxes is complete

        If txtFilename.Text = "" Then
            MessageBox.Show("Need a filename!", "Incomplete description error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtDescribe.Text = "" Then
            MessageBox.Show("Need a file description!", "Incomplete description error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtFilename.Text.Contains(sDelim) Then
            MessageBox.Show("The filename cannot contain the character " & sDelim & ".", "Incomplete description error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If

        If cboxFtype.Text = "" Then
            MessageBox.Show("Please choose a file type.", "Incomplete description error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If

        'All data is ok - indicate that it should be saved to the database and form closed

        bUpdate = True

        Dim sSel As String = cboxFtype.Text
        ' Each list item starts with the format code followed by spaces, so the first piece is the
        ' code alone, e.g. "GIF           Graphic Interchange Format" gives "GIF".
        Dim sAr() As String = Split(sSel, " ")

        ' Builds filename£description£code, e.g. "map.gif£Site map£GIF", the same layout Load
        ' splits.
        sBrowseG = txtFilename.Text & sDelim & txtDescribe.Text & sDelim & sAr(0)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Splits filename£description£code into its three parts. The filename ends at the first
    ''' delimiter and the code follows the last, so the description may hold the delimiter.
    ''' </summary>
    Public Shared Function splitBrowseG(ByVal s As String) As String()
        Dim iFirst As Integer = s.IndexOf(sDelim)
        Dim iLast As Integer = s.LastIndexOf(sDelim)
        Return New String() {s.Substring(0, iFirst), s.Substring(iFirst + 1, iLast - iFirst - 1), s.Substring(iLast + 1)}
    End Function
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'user has clicked cancel button - close this form,but do not save any data
        bUpdate = False

        Me.Close()

    End Sub
    Private Sub txtFilename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilename.TextChanged

        validateOK()

    End Sub
    Private Sub txtDescribe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescribe.TextChanged

        validateOK()

    End Sub
    Private Sub cboxFtype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxFtype.SelectedIndexChanged

        validateOK()

    End Sub
    Private Sub validateOK()

        'checks whether OK button is enabled

        If (txtFilename.Text.Trim = "" Or txtDescribe.Text.Trim = "" Or cboxFtype.SelectedIndex = -1) Then
            'At least one of the three compulsory fields has NOT been filled in -
            'disable OK button
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If


    End Sub
    'these methods allow other parts of the software to query form state
    Public Function getUpdated() As Boolean
        'returns whether user has clicked on the OK button (true)
        'or not (false)

        Return bUpdate

    End Function

    Public Function getBrowseG() As String
        'return current contents of the Browse description
        Return sBrowseG

    End Function

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim example_dialog As New dialog_help("BrowseGraphic")
        example_dialog.ShowDialog()
    End Sub
End Class
