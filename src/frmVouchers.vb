''' <summary>
''' Lets the user pick or type a specimen voucher and the repository contact holding it, and passes
''' the results back through shared fields that the getter functions read. The constructor seeds
''' those fields, Load copies them into the controls, and the edit button can swap the contact
''' through frmContact. OK or Cancel sets the update flag, then closes. Because the fields are
''' Shared, their values stay in place after the dialog closes and are seen by every instance.
''' </summary>
Public Class frmVouchers

    Public Shared sVoucher As String = ""
    Public Shared iConType As Integer = 0
    Public Shared oVcon As ContactInfo
    Public Shared bUpdate As Boolean = False

    Public Sub New(ByVal sSpec As String, ByVal VouchCon As ContactInfo, ByVal iContact As Integer)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        sVoucher = sSpec
        oVcon = VouchCon
        iConType = iContact


    End Sub

    Private Sub frmVouchers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer = 0
        If sVoucher <> "" Then
            ' FindStringExact gives -1 when no list item matches, so an unlisted voucher is still
            ' shown by setting the text directly.
            i = cboxSpecimen.FindStringExact(sVoucher)
            If i = -1 Then
                'Not found
                cboxSpecimen.Text = sVoucher
            Else
                cboxSpecimen.SelectedIndex = i
            End If
        End If
        ' The repository box shows the person's name when PrimaryPerson is set, otherwise the
        ' organization.
        If oVcon.PrimaryPerson Then
            txtRepository.Text = oVcon.Person
        Else
            txtRepository.Text = oVcon.Organization
        End If
        validateOK()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Dim frmcon As New frmContact(oVcon, iConType)

        frmcon.ShowDialog()

        ' frmContact's shared flag and contact are read only after its modal dialog has closed.
        If frmContact.bUpdate Then
            oVcon = frmContact.conInfo
            iConType = 2
            If oVcon.PrimaryPerson Then
                txtRepository.Text = oVcon.Person
            Else
                txtRepository.Text = oVcon.Organization
            End If
        End If

        validateOK()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The combo text is saved whether it was typed or picked from the list.
        sVoucher = cboxSpecimen.Text
        bUpdate = True

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        bUpdate = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Handling TextChanged as well makes typing re-check the OK button, not just list picks.
    ''' </summary>
    Private Sub cboxSpecimen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxSpecimen.SelectedIndexChanged, cboxSpecimen.TextChanged

        validateOK()

    End Sub

    Private Sub validateOK()

        ' A specimen picked from the list or typed as free text both count.
        If cboxSpecimen.Text.Trim = "" Or txtRepository.Text.Trim = "" Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Read these getters only after ShowDialog returns.
    ''' </summary>
    Public Function getUpdated() As Boolean

        getUpdated = bUpdate

    End Function

    Public Function getVoucher() As String

        getVoucher = sVoucher

    End Function

    Public Function getVCon() As ContactInfo

        getVCon = oVcon

    End Function

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click

        Dim cool As New dialog_help("Vouchers")
        cool.ShowDialog()

    End Sub
End Class
