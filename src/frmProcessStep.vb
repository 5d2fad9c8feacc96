Public Class frmProcessStep

    ''' <summary>
    ''' Shared, as in frmTaxonClass: the constructor replaces the step and clears bUpdate, and
    ''' getProcess and getUpdated return this state after the form has closed.
    ''' </summary>
    Public Shared oProcess As ProcessClass
    Public Shared bUpdate As Boolean

    ' The contact shown on the form; it reaches oProcess only on OK.
    Private oContact As ContactInfo

    Public Sub New(ByVal oProc As ProcessClass)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Keep the step and default to no update
        oProcess = oProc
        bUpdate = False

        'Get data into form
        txtDesc.Text = oProcess.Description
        txtUsed.Text = joinLines(oProcess.UsedAbbrv)
        txtProduced.Text = joinLines(oProcess.ProducedAbbrv)
        cboxDate.Text = oProcess.ProcessDate
        txtTime.Text = oProcess.ProcessTime
        ' The writer reads the contact of every step, so it must not be Nothing.
        oContact = If(oProcess.ProcessContact, New ContactInfo)
        showContact()
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function
    Public Function getProcess() As ProcessClass
        Return oProcess
    End Function

    ''' <summary>
    ''' Source abbreviations are kept one a line: each line trimmed, empty lines dropped, the rest
    ''' joined by vbCrLf (frmMain.sKdelim). A list read from a file ends in vbCrLf; this drops
    ''' that too.
    ''' </summary>
    Private Function joinLines(ByVal sLines As String) As String
        Return String.Join(vbCrLf, sLines.Split(New Char() {ChrW(13), ChrW(10)}). _
            Select(Function(s) s.Trim).Where(Function(s) s <> "").ToArray)
    End Function

    ''' <summary>
    ''' True for "Unknown", "Not complete", or YYYY, YYYYMM or YYYYMMDD, optionally after "bc" or
    ''' "cc", which the open code (frmMain.evalDate) also accepts.
    ''' </summary>
    Private Function isProcDate(ByVal sDate As String) As Boolean
        If sDate = "Unknown" Or sDate = "Not complete" Then Return True
        If sDate.Length > 4 And (Strings.Left(sDate, 2) = "bc" Or Strings.Left(sDate, 2) = "cc") Then sDate = sDate.Substring(2)
        Return (sDate Like "####" Or sDate Like "######" Or sDate Like "########") AndAlso CInt(sDate) > 0
    End Function

    Private Sub showContact()
        ' The person is shown when PrimaryPerson is set, otherwise the organization.
        If oContact.PrimaryPerson Then
            txtContact.Text = oContact.Person
        Else
            txtContact.Text = oContact.Organization
        End If
    End Sub

    Private Sub btnContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContact.Click
        ' 1 starts on the Person page for a new contact, 2 on the Organization page for an existing one.
        Dim frmCont As New frmContact(oContact, If(txtContact.Text = "", 1, 2))
        frmCont.ShowDialog()
        If frmCont.getUpdated() Then
            oContact = frmCont.getConInfo()
            showContact()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Validate
        If txtDesc.Text.Trim = "" Then
            MessageBox.Show("Need to fill in the Process Description!", "Process step error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Not isProcDate(cboxDate.Text.Trim) Then
            MessageBox.Show("Process Date must be Unknown, Not complete, or a date as YYYY, YYYYMM or YYYYMMDD!", _
                            "Process step error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Only this path writes into oProcess; Cancel leaves it unchanged.
        oProcess.Description = txtDesc.Text.Trim
        oProcess.UsedAbbrv = joinLines(txtUsed.Text)
        oProcess.ProcessDate = cboxDate.Text.Trim
        oProcess.ProcessTime = txtTime.Text.Trim
        oProcess.ProducedAbbrv = joinLines(txtProduced.Text)
        oProcess.ProcessContact = oContact
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Cancel, keep the step as passed in and return false
        bUpdate = False
        Me.Close()
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim oDialogHelp As New dialog_help("ProcessStep")
        oDialogHelp.ShowDialog()
    End Sub

End Class
