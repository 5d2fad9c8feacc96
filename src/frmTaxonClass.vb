''' <summary>
''' Lets the user edit the rank name, rank value and common name of the TaxonClass given to the
''' constructor. Load copies its fields into the controls, the change handlers enable OK only while
''' both rank name and value hold non-blank text, and OK writes the controls back into that same
''' object and sets the update flag. Callers read getUpdated and getTaxRank after closing, and both
''' fields are Shared, so all instances of the form share them.
''' </summary>
Public Class frmTaxonClass
    Public Shared oTaxRank As TaxonClass
    Public Shared bUpdate As Boolean

    ''' <summary>
    ''' Fixed value and common name that are put in whenever the first rank in the list is chosen.
    ''' </summary>
    Private sEmpireValue As String = "Biovitae"
    Private sEmpireCommon As String = "Carbon-based lifeforms"
    Public Sub New(ByVal inTaxa As TaxonClass)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        oTaxRank = inTaxa
        ' Starts false so closing the form without OK reports no change.
        bUpdate = False
    End Sub

    Private Sub frmTaxonClass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sRankTyp As String = ""
        Dim iLoc As Integer = 0

        If Not (oTaxRank.RankName = "") Then
            sRankTyp = oTaxRank.RankName
            ' FindStringExact returns -1 for a rank not in the list; that name is shown as typed
            ' text, which OK saves as it does a listed rank.
            iLoc = cboxRName.FindStringExact(sRankTyp)
            If iLoc = -1 Then
                cboxRName.Text = sRankTyp
            Else
                cboxRName.SelectedIndex = iLoc
            End If
        End If
        txtRValue.Text = oTaxRank.RankValue

        txtCommon.Text = oTaxRank.CommonName
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            VisitLink()
        Catch les As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Public Sub VisitLink()
        ' Color the link to indicate it has been visited.
        LinkLabel1.LinkVisited = True

        ' Open the ITIS Website in the default browser.
        System.Diagnostics.Process.Start("http://www.itis.gov")
    End Sub

    Private Sub cboxRName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboxRName.SelectedIndexChanged
        ' Index 0 has fixed contents, so choosing it overwrites anything typed into either box.
        If cboxRName.SelectedIndex = 0 Then
            txtRValue.Text = sEmpireValue
            txtCommon.Text = sEmpireCommon
        End If
        validateOK()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim iLoc As Integer = 0

        ' These checks reject only empty text; whitespace-only entries never get here because
        ' validateOK keeps OK disabled for them.
        If cboxRName.Text = "" Then
            MessageBox.Show("Need to fill in the Rank Name!", "Taxonomic specification error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        ElseIf txtRValue.Text = "" Then
            MessageBox.Show("Need to fill in the Rank Value!", "Taxonomic specification error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        ElseIf cboxRName.SelectedIndex = 0 Then
            txtRValue.Text = sEmpireValue
            txtCommon.Text = sEmpireCommon
        End If

        ' The fields are written onto the object handed to New, which getTaxRank returns.
        bUpdate = True
        oTaxRank.RankName = cboxRName.Text
        oTaxRank.RankValue = txtRValue.Text
        oTaxRank.CommonName = txtCommon.Text
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Also handles the combo box's text, so typing in either control re-checks OK.
    ''' </summary>
    Private Sub txtRValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRValue.TextChanged, cboxRName.TextChanged
        validateOK()
    End Sub

    Private Sub validateOK()
        If cboxRName.Text.Trim = "" Or txtRValue.Text.Trim = "" Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub
    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function
    Public Function getTaxRank() As TaxonClass
        Return oTaxRank
    End Function

    Private Sub button_example_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Shows help for this form modally.
        Dim oDialogHelp As New dialog_help("TaxonClass")
        oDialogHelp.ShowDialog()
    End Sub
End Class
