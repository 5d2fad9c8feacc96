''' <summary>
''' Drives frmContact, frmVouchers and frmKeywords as a user would, then checks what their getters
''' return. Contact tests add addresses one at a time with btnAddrAdd and read them back from
''' ContactInfo as "£"-separated strings. Keyword tests check how the thesaurus and keyword boxes
''' are joined into one "£"-separated description, and that OK is refused when required fields are
''' empty.
''' </summary>
Public Class ContactKeywordsTests

    <Fact>
    Public Sub ContactWithTwoAddresses()
        Dim dlg As New frmContact(New ContactInfo, 1)
        dlg.Show()
        ' Choosing the organization makes PrimaryPerson False even though a person name is also
        ' given, as asserted below.
        dlg.rdoOrganization.Checked = True
        dlg.txtOrganization.Text = "Survey Office"
        dlg.txtPerson.Text = "Ann Lee"
        dlg.txtPosition.Text = "Curator"
        dlg.cboxAddrType.Text = "mailing"
        dlg.txtAddress.Text = "PO Box 1"
        dlg.txtCity.Text = "Reston"
        dlg.txtState.Text = "VA"
        dlg.txtPostal.Text = "20192"
        dlg.txtCountry.Text = "USA"
        dlg.btnAddrAdd.PerformClick()
        dlg.cboxAddrType.Text = "physical"
        dlg.txtAddress.Text = "12 Main St"
        dlg.txtCity.Text = "Denver"
        ' Only type, address and city are typed for the second address; its state, postal and
        ' country come out empty, as the assertion on AddrFetch(1) shows.
        dlg.btnAddrAdd.PerformClick()
        dlg.txtVoice.Text = "555-1234"
        dlg.txtEmail.Text = "a@b.org"
        dlg.txtHours.Text = "9-5"
        dlg.txtInstructions.Text = "Call first"
        dlg.btnOK.PerformClick()

        Assert.True(dlg.getUpdated())
        Dim c As ContactInfo = dlg.getConInfo()
        Assert.False(c.PrimaryPerson)
        Assert.Equal("Survey Office", c.Organization)
        Assert.Equal("Ann Lee", c.Person)
        Assert.Equal("Curator", c.Position)
        Assert.Equal(2, c.AddrCount)
        ' Fields are stored in the order type, address, city, state, postal code, country; empty
        ' fields leave nothing between separators.
        Assert.Equal("mailing£PO Box 1£Reston£VA£20192£USA", c.AddrFetch(0))
        Assert.Equal("physical£12 Main St£Denver£££", c.AddrFetch(1))
        Assert.Equal("555-1234", c.VoiceTel)
        Assert.Equal("a@b.org", c.Email)
        Assert.Equal("9-5", c.Hours)
        Assert.Equal("Call first", c.Instructions)
    End Sub

    <Fact>
    Public Sub ContactNeedsPrimaryNameAndCancelKeepsContact()
        Dim old As New ContactInfo With {.Person = "Ann Lee"}
        old.AddressAdd("mailing£PO Box 1£Reston£VA£20192£USA")
        ' Page 2 opens an existing contact, and the dialog starts on the organization tab.
        Dim dlg As New frmContact(old, 2)
        dlg.Show()
        Assert.Same(dlg.tabOrganization, dlg.tabContact.SelectedTab)
        ' The old contact has only a person, so emptying that name fails the primary-name check.
        dlg.txtPerson.Text = ""
        Dim shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
        Assert.Single(shown)
        Assert.Contains("Need the name of the primary person", shown(0))
        Assert.False(dlg.getUpdated())

        ' An address is deleted and the dialog cancelled; the object passed in still has its name
        ' and its one address, so the deletion did not reach it.
        dlg.lboxAddress.SelectedIndex = 0
        dlg.btnAddrDelete.PerformClick()
        dlg.btnCancel.PerformClick()
        Assert.False(frmContact.bUpdate)
        Assert.Equal("Ann Lee", old.Person)
        Assert.Equal(1, old.AddrCount)
    End Sub

    <Fact>
    Public Sub VouchersEditsRepositoryThroughContact()
        ' btnEdit opens frmContact on the held contact; after OK there, the repository box and
        ' getVCon both take the organization, because the organization was made primary.
        Dim dlg As New frmVouchers("", New ContactInfo With {.Person = "Ann Lee"}, 2)
        dlg.Show()
        UI.Answering(Sub() dlg.btnEdit.PerformClick(), answer:=Function(f)
                                                                     Dim c = DirectCast(f, frmContact)
                                                                     c.rdoOrganization.Checked = True
                                                                     c.txtOrganization.Text = "Museum"
                                                                     c.btnOK.PerformClick()
                                                                     Return True
                                                                 End Function)
        Assert.Equal("Museum", dlg.txtRepository.Text)
        Assert.Equal("Museum", dlg.getVCon().Organization)
        dlg.Dispose()
    End Sub

    <Fact>
    Public Sub KeywordsEmptyThesaurusBecomesNone()
        ' The text after "£" fills the keyword box, and the trailing line break does not show in
        ' it.
        Dim dlg As New frmKeywords("Place", "GNIS£old" & vbCrLf)
        dlg.Show()
        Assert.Equal("old", dlg.txtKeywords.Text)
        dlg.txtThesaurus.Text = ""
        dlg.txtKeywords.Text = "a" & vbCrLf & vbCrLf & " b " & vbCrLf
        dlg.btnOK.PerformClick()
        Assert.True(dlg.getChanged())
        ' The empty thesaurus is written as "None", the blank line is dropped, " b " is trimmed
        ' and the trailing break is removed.
        Assert.Equal("None£a" & vbCrLf & "b", dlg.getKeyDesc())
    End Sub

    <Fact>
    Public Sub KeywordsNeedOneKeyword()
        Dim dlg As New frmKeywords("Theme")
        dlg.Show()
        ' A thesaurus alone is not enough: OK is refused while the keyword box is empty.
        dlg.txtThesaurus.Text = "ISO 19115"
        Dim shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
        Assert.Single(shown)
        Assert.Contains("Need some keywords", shown(0))
        Assert.False(dlg.getChanged())
        dlg.Dispose()
    End Sub

End Class
