''' <summary>
''' Edits one tool entry in a modal dialog, working on a private copy of the ToolClass it is given.
''' The constructor copies the fields into that copy, fills the text boxes and sets the contact and
''' citation labels from it. The contact and citation buttons open frmContact and frmCiteInfo
''' modally and replace parts of the copy only when those dialogs report an update. The delete
''' buttons reset those parts and clear their flags. OK checks the description, stores the trimmed
''' text boxes and sets the update flag, so a caller should read getUpdated before taking
''' getObjTool.
''' </summary>
Public Class frmTools

    ' Working copy of the tool; the one the tab passed in is never changed.
    Private oTool As ToolClass
    ''' <summary>
    ''' Becomes True only in btnOK_Click after the description check passes; every other way of
    ''' closing leaves it False.
    ''' </summary>
    Private bUpdate As Boolean

    Public Sub New()
        Me.New(New ToolClass)
    End Sub

    Public Sub New(ByVal oTool As ToolClass)
        InitializeComponent()
        'Default to no update
        bUpdate = False
        ' The contact and citation objects are shared with the original, but they are only ever
        ' replaced here, never changed.
        Me.oTool = New ToolClass
        ' Only the fields listed here are copied; any other ToolClass field in the result of
        ' getObjTool keeps whatever New ToolClass gives it.
        With Me.oTool
            .ToolDesc = oTool.ToolDesc
            .ToolLink = oTool.ToolLink
            .ToolAccess = oTool.ToolAccess
            .ToolOS = oTool.ToolOS
            .boolContact = oTool.boolContact
            .ToolContact = oTool.ToolContact
            .boolCitation = oTool.boolCitation
            .ToolCite = oTool.ToolCite
            .boolCiteLWC = oTool.boolCiteLWC
            .ToolCiteLWC = oTool.ToolCiteLWC
        End With
        ' The boxes are filled from the parameter, but the labels are built from Me.oTool, so
        ' showContact and showCite must run after the With block.
        txtDesc.Text = oTool.ToolDesc
        txtLink.Text = oTool.ToolLink
        txtAccess.Text = oTool.ToolAccess
        txtOS.Text = oTool.ToolOS
        showContact()
        showCite()
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    ''' <summary>
    ''' Returns the working object itself, so later changes through this reference and through the
    ''' form act on the same object.
    ''' </summary>
    Public Function getObjTool() As ToolClass
        Return oTool
    End Function

    ''' <summary>
    ''' With boolContact True, PrimaryPerson picks the name shown; for example, PrimaryPerson False
    ''' shows "Contact: " followed by the organization even when a person is also filled in.
    ''' </summary>
    Private Sub showContact()
        If Not oTool.boolContact Then
            lblContact.Text = "Contact: (none)"
        ElseIf oTool.ToolContact.PrimaryPerson Then
            lblContact.Text = "Contact: " & oTool.ToolContact.Person
        Else
            lblContact.Text = "Contact: " & oTool.ToolContact.Organization
        End If
    End Sub

    Private Sub showCite()
        If oTool.boolCitation Then
            lblCite.Text = "Citation: " & oTool.ToolCite.Author & " — " & oTool.ToolCite.Title
        Else
            lblCite.Text = "Citation: (none)"
        End If
    End Sub

    Private Sub btnContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContact.Click
        ' Page 1 for a new contact, page 2 to edit the one held.
        Dim frmCont As New frmContact(oTool.ToolContact, If(oTool.boolContact, 2, 1))
        frmCont.ShowDialog()
        If frmCont.getUpdated() Then
            ' The flag is set with the contact so showContact shows a name instead of "(none)",
            ' and the next click opens frmContact on page 2.
            oTool.ToolContact = frmCont.getConInfo
            oTool.boolContact = True
            showContact()
        End If
    End Sub

    Private Sub btnDelContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelContact.Click
        ' The writer dereferences ToolContact, so it is reset rather than set to Nothing.
        oTool.ToolContact = New ContactInfo
        oTool.boolContact = False
        showContact()
    End Sub

    Private Sub btnCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCite.Click
        Dim frmCite As New frmCiteInfo(oTool.ToolCite, oTool.ToolCiteLWC, oTool.boolCiteLWC, frmMain.getTimeStyle())
        frmCite.ShowDialog()
        If frmCite.getUpdated Then
            ' The citation, the larger-work flag and the larger-work citation are replaced
            ' together, so the flag always describes the larger-work object that goes with it.
            oTool.ToolCite = frmCite.getNewCite
            oTool.boolCiteLWC = frmCite.getLWC
            oTool.ToolCiteLWC = frmCite.getNewLWC
            oTool.boolCitation = True
            showCite()
        End If
    End Sub

    Private Sub btnDelCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelCite.Click
        ' Fresh objects, not Nothing, so the next btnCite_Click passes real CiteInfo objects to
        ' frmCiteInfo.
        oTool.ToolCite = New CiteInfo
        oTool.boolCiteLWC = False
        oTool.ToolCiteLWC = New CiteInfo
        oTool.boolCitation = False
        showCite()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The description is the tab's list text.
        If txtDesc.Text.Trim = "" Then
            MessageBox.Show("A tool description is required.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Stored trimmed, so " Sonar " is kept as "Sonar".
        oTool.ToolDesc = txtDesc.Text.Trim
        oTool.ToolLink = txtLink.Text.Trim
        oTool.ToolAccess = txtAccess.Text.Trim
        oTool.ToolOS = txtOS.Text.Trim
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The copy may already hold a new contact or citation; bUpdate False is the only thing
        ' telling the caller not to take it.
        bUpdate = False
        Me.Close()
    End Sub

End Class
