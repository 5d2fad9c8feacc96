''' <summary>
''' Edits one contact. The caller's ContactInfo is only read; OK hands back a new one, so Cancel
''' leaves the caller's contact as it was.
''' </summary>
Public Class frmContact

    ''' <summary>
    ''' Shared, because frmVouchers reads them through the class name after the dialog closes.
    ''' </summary>
    Public Shared bUpdate As Boolean = False
    Public Shared conInfo As ContactInfo

    Private Shared sPdelim As String = "£"
    Private oCon As ContactInfo
    ' The new contact; its address list is edited while the dialog is open.
    Private oNew As New ContactInfo
    Private iStart As Integer

    ''' <summary>
    ''' iType 1 (new or empty contact) starts on the Person tab, 2 (existing contact) on the
    ''' Organization tab.
    ''' </summary>
    Public Sub New(ByVal oCon As ContactInfo, ByVal iType As Integer)
        InitializeComponent()
        Me.oCon = oCon
        iStart = iType
        bUpdate = False
        conInfo = oCon
    End Sub

    Private Sub frmContact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If iStart = 2 Then tabContact.SelectedTab = tabOrganization
        rdoPerson.Checked = oCon.PrimaryPerson
        rdoOrganization.Checked = Not oCon.PrimaryPerson
        txtPerson.Text = oCon.Person
        txtOrganization.Text = oCon.Organization
        txtPosition.Text = oCon.Position
        For i As Integer = 0 To oCon.AddrCount - 1
            oNew.AddressAdd(oCon.AddrFetch(i))
            lboxAddress.Items.Add(showAddr(oCon.AddrFetch(i)))
        Next
        txtVoice.Text = oCon.VoiceTel
        txtTDD.Text = oCon.TDDtel
        txtFax.Text = oCon.FaxTel
        txtEmail.Text = oCon.Email
        txtHours.Text = oCon.Hours
        txtInstructions.Text = oCon.Instructions
    End Sub

    ''' <summary>
    ''' The address fields as one line: type£address£city£state£postal£country, the layout
    ''' EditXML.createContactInfo splits. "£" is taken out of each entry.
    ''' </summary>
    Private Function addrLine() As String
        Dim sFields() As String = {cboxAddrType.Text, txtAddress.Text, txtCity.Text, txtState.Text, txtPostal.Text, txtCountry.Text}
        Return String.Join(sPdelim, Array.ConvertAll(sFields, Function(s As String) s.Replace(sPdelim, "").Trim))
    End Function

    Private Function showAddr(ByVal sLine As String) As String
        Return sLine.Replace(sPdelim, ", ")
    End Function

    Private Sub lboxAddress_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxAddress.SelectedIndexChanged
        Dim i As Integer = lboxAddress.SelectedIndex
        btnAddrUpdate.Enabled = (i <> -1)
        btnAddrDelete.Enabled = (i <> -1)
        If i = -1 Then Exit Sub
        ' The extra delimiters give six fields even for a short line.
        Dim a() As String = Split(oNew.AddrFetch(i) & "£££££", sPdelim)
        cboxAddrType.Text = a(0)
        txtAddress.Text = a(1)
        txtCity.Text = a(2)
        txtState.Text = a(3)
        txtPostal.Text = a(4)
        txtCountry.Text = a(5)
    End Sub

    Private Sub btnAddrAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddrAdd.Click
        oNew.AddressAdd(addrLine())
        lboxAddress.Items.Add(showAddr(addrLine()))
        clearAddr()
    End Sub

    Private Sub btnAddrUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddrUpdate.Click
        Dim i As Integer = lboxAddress.SelectedIndex
        oNew.AddrUpdate(addrLine(), i)
        lboxAddress.Items(i) = showAddr(addrLine())
        clearAddr()
    End Sub

    Private Sub btnAddrDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddrDelete.Click
        Dim i As Integer = lboxAddress.SelectedIndex
        oNew.AddrRemove(i)
        lboxAddress.Items.RemoveAt(i)
        clearAddr()
    End Sub

    Private Sub clearAddr()
        lboxAddress.ClearSelected()
        cboxAddrType.Text = ""
        txtAddress.Clear()
        txtCity.Clear()
        txtState.Clear()
        txtPostal.Clear()
        txtCountry.Clear()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Callers show the primary name, so it must be filled in.
        If (rdoPerson.Checked And txtPerson.Text.Trim = "") Or (rdoOrganization.Checked And txtOrganization.Text.Trim = "") Then
            MessageBox.Show("Need the name of the primary " & If(rdoPerson.Checked, "person", "organization") & "!", "Contact not complete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        oNew.PrimaryPerson = rdoPerson.Checked
        oNew.Person = txtPerson.Text.Trim
        oNew.Organization = txtOrganization.Text.Trim
        oNew.Position = txtPosition.Text.Trim
        oNew.VoiceTel = txtVoice.Text.Trim
        oNew.TDDtel = txtTDD.Text.Trim
        oNew.FaxTel = txtFax.Text.Trim
        oNew.Email = txtEmail.Text.Trim
        oNew.Hours = txtHours.Text.Trim
        oNew.Instructions = txtInstructions.Text.Trim
        conInfo = oNew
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

    Public Function getConInfo() As ContactInfo
        Return conInfo
    End Function

End Class
