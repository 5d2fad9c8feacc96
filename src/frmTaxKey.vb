''' <summary>
''' Edits a taxonomic keyword string that holds a source and a keyword list joined by "£", with the
''' keywords separated by CRLF. The constructor stores the incoming string, Load splits it into the
''' two text boxes, Add Key appends list box selections, and OK rebuilds the string and sets
''' bUpdate. Callers read getUpdated and getTaxKeys after the form closes. The fields are Shared, so
''' every instance of the form reads and writes the same values.
''' </summary>
Public Class frmTaxKey

    ''' <summary>
    ''' Separates the source from the keyword block. For example, "None£a" &amp; vbCrLf &amp; "b"
    ''' holds source None and keywords a and b.
    ''' </summary>
    Shared sPdelim As String = "£"
    Shared sKdelim As String = vbCrLf
    Public Shared sTaxKeys As String
    Public Shared sTaxArray As String()
    Public Shared bUpdate As Boolean

    Public Sub New(ByVal sToEdit As String)
        InitializeComponent()
        sTaxKeys = sToEdit
    End Sub

    Private Sub frmTaxKey_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Reset here so that closing the form by any route other than OK reports no update.
        bUpdate = False
        sTaxArray = Split(sTaxKeys, sPdelim)
        ' An empty input string splits to a single empty element, which is shown as source "None".
        If sTaxArray(0) = "" Then
            txtTaxSource.Text = "None"
            txtTaxKeys.Text = ""
        Else
            txtTaxSource.Text = sTaxArray(0)
            txtTaxKeys.Text = sTaxArray(1)
        End If
    End Sub

    Private Sub btnAddKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddKey.Click
        Dim iEnd As Integer = 0
        Dim i As Integer = 0
        Dim iSelected As Integer = 0
        Dim sAdd As String = ""
        Dim sAdded As String = ""
        iEnd = lboxTaxKeys.Items.Count - 1
        iSelected = 0
        ' Selected items are appended in list order, each preceded by a CRLF unless the box is
        ' empty. For example, existing keys "a" plus selections "b" and "c" give a, b and c on
        ' separate lines.
        For i = 0 To iEnd
            If lboxTaxKeys.GetSelected(i) Then
                sAdded = lboxTaxKeys.Items(i)
                iSelected = iSelected + 1
                If txtTaxKeys.Text = "" Then
                    sAdd = sAdded
                Else
                    sAdd = txtTaxKeys.Text & sKdelim & sAdded
                End If
                txtTaxKeys.Text = sAdd
            End If
        Next
        ' The selection is cleared before the empty-selection check, so the next Add starts fresh
        ' either way.
        lboxTaxKeys.SelectedIndex = -1
        If iSelected = 0 Then
            MessageBox.Show("No keyword(s) selected", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim sTaxSource As String = ""
        ' A blank source is stored as "None", which matches how Load displays empty input.
        If txtTaxSource.Text = "" Then
            sTaxSource = "None"
        Else
            sTaxSource = txtTaxSource.Text
        End If
        If txtTaxKeys.Text = "" Then
            MessageBox.Show("Need some keywords!", "Taxonomic Keywords not complete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Rebuilt in the same layout that Load splits.
        sTaxKeys = sTaxSource & sPdelim & txtTaxKeys.Text
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getTaxKeys() As String
        Return sTaxKeys
    End Function

    Private Sub txtTaxSource_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTaxSource.TextChanged
        validateOK()
    End Sub

    Private Sub txtTaxKeys_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTaxKeys.TextChanged
        validateOK()
    End Sub

    Private Sub validateOK()
        ' Trim makes whitespace-only text disable OK, whereas btnOK_Click checks only for empty
        ' text.
        If (txtTaxSource.Text.Trim = "") Or (txtTaxKeys.Text.Trim = "") Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click

        Dim FileHelp As dialog_help
        FileHelp = New dialog_help("TaxKey")

        ' Shown modally, then disposed once the user closes it.
        FileHelp.ShowDialog()
        FileHelp.Dispose()

    End Sub

End Class
