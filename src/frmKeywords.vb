''' <summary>
''' One keyword set of the Keywords tab: a thesaurus and its keywords, for the kind Theme, Place,
''' Stratum or Temporal.
''' </summary>
Public Class frmKeywords

    Private Shared sPdelim As String = "£"
    Private Shared sKdelim As String = vbCrLf
    Private sKeyKind As String
    Private sKeys As String = ""
    Private bChanged As Boolean = False

    Public Sub New(ByVal sKind As String)
        InitializeComponent()
        sKeyKind = sKind
    End Sub

    ''' <summary>
    ''' sKeyDesc is the thesaurus, "£", then the keywords one per line.
    ''' </summary>
    Public Sub New(ByVal sKind As String, ByVal sKeyDesc As String)
        Me.New(sKind)
        sKeys = sKeyDesc
    End Sub

    Private Sub frmKeywords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = sKeyKind & " Keywords"
        Label1.Text = sKeyKind & " Keyword Thesaurus"
        Label2.Text = sKeyKind & " Keywords (one per line)"
        If sKeys = "" Then Exit Sub
        Dim sArray() As String = Split(sKeys, sPdelim, 2)
        txtThesaurus.Text = sArray(0)
        ' Sets read from a file end with a line break.
        If sArray.Length > 1 Then txtKeywords.Text = sArray(1).TrimEnd(CChar(vbCr), CChar(vbLf))
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Blank lines are dropped and each keyword trimmed.
        Dim cKeys As New List(Of String)
        For Each s As String In txtKeywords.Text.Split(CChar(vbLf))
            If s.Trim <> "" Then cKeys.Add(s.Trim)
        Next
        If cKeys.Count = 0 Then
            MessageBox.Show("Need some keywords!", sKeyKind & " Keywords not complete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim sThesaurus As String = txtThesaurus.Text.Trim
        If sThesaurus = "" Then sThesaurus = "None"
        ' For example "None£water" & vbCrLf & "soil", with no line break at the end.
        sKeys = sThesaurus & sPdelim & String.Join(sKdelim, cKeys.ToArray)
        bChanged = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bChanged = False
        Me.Close()
    End Sub

    Public Function getChanged() As Boolean
        Return bChanged
    End Function

    Public Function getKeyDesc() As String
        Return sKeys
    End Function

End Class
