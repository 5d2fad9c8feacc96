''' <summary>
''' Writes the access constraints, use constraints and security fields of a metadata XML document
''' through an EditXML helper, rewriting them all whenever one of the text boxes or the whole tab
''' loses focus. The contact is edited in a modal frmContact dialog and kept in the shared
''' objDataContact, from which editXMLFile rebuilds the ptcontac node.
''' </summary>
Public Class frmTabAccess
    ''' <summary>
    ''' Shared, so every instance of this form reads and replaces the same contact, both in the
    ''' dialog handler and when the XML is written.
    ''' </summary>
    Public Shared objDataContact As New ContactInfo
    Public Shared sPdelim As String = "£"
    Dim editNode As New EditXML


    Private Sub txtIDaccess_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIDaccess.Leave
        editXMLFile()
    End Sub

    Private Sub txtIDuse_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIDuse.Leave
        editXMLFile()
    End Sub


    Private Sub txtDataSecSys_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDataSecSys.Leave
        editXMLFile()
    End Sub

    Private Sub txtDataSecDesc_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDataSecDesc.Leave
        editXMLFile()
    End Sub

    Private Sub frmTabAccess_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
        editXMLFile()
    End Sub

    ''' <summary>
    ''' Rewrites every field from the current control text on each call, so any Leave handler
    ''' refreshes the whole set and calling it again gives the same result.
    ''' </summary>
    Public Sub editXMLFile()

        editNode.Edit("/metadata/idinfo/accconst", txtIDaccess.Text.Trim)  'end accconst 
        editNode.Edit("/metadata/idinfo/useconst", txtIDuse.Text.Trim)  'end useconst 
        '__________________ SECURITY __________________________

        editNode.Edit("/metadata/idinfo/secinfo/secsys", txtDataSecSys.Text.Trim)
        ' The box's text, picked from the list or typed.
        editNode.Edit("/metadata/idinfo/secinfo/secclass", cboxDataSecClass.Text)
        editNode.Edit("/metadata/idinfo/secinfo/sechandl", txtDataSecDesc.Text.Trim)

        ' Removing before adding keeps a single ptcontac node; with an empty contact box, any
        ' existing node stays as it is.
        If txtDataContact.Text.Trim <> "" Then
            editNode.Remove("/metadata/idinfo", "ptcontac")
            Dim contactinformation As String = editNode.createContactInfo(objDataContact)
            editNode.Add("/metadata/idinfo", "/secinfo", "ptcontac", contactinformation)
        End If

    End Sub

    Private Sub btnDataContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataContact.Click
        Dim frmCont As frmContact
        Dim i As Integer = 0
        ' The mode passed to the dialog depends only on whether a contact is already shown.
        If txtDataContact.Text = "" Then
            frmCont = New frmContact(frmTabAccess.objDataContact, 1)

        Else
            frmCont = New frmContact(frmTabAccess.objDataContact, 2)
        End If

        frmCont.ShowDialog()

        ' A changed contact reaches the XML only on the next editXMLFile call, through a Leave
        ' handler.
        If frmCont.getUpdated() Then

            frmTabAccess.objDataContact = frmCont.getConInfo
            If frmTabAccess.objDataContact.PrimaryPerson Then
                txtDataContact.Text = frmTabAccess.objDataContact.Person
            Else
                txtDataContact.Text = frmTabAccess.objDataContact.Organization
            End If
        End If

    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        '-------------------------------------------------------------
        'shows small help window with a sample field
        '-------------------------------------------------------------
        Dim dialog As New dialog_help("Access")
        dialog.ShowDialog()

    End Sub
End Class
