Public Class frmTabMetadataInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so all instances of this tab read and write one contact.
    ''' </summary>
    Public Shared objMRcontact As New ContactInfo
    Public Shared sPdelim As String = "£"              'person/organization delimiter

    Private editNode As New EditXML
    Private dateConverter As ConvertDate = New ConvertDate

    ''' <summary>
    ''' Runs each time focus leaves the tab, so the XML is rewritten from the current control values
    ''' on every departure.
    ''' </summary>
    Private Sub frmTabMetadataInformation_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        editXMLFile()
    End Sub

    Public Sub editXMLFile()
        editNode.Edit("/metadata/metainfo/metd", dateConverter.Convert2String(dtPick1.Value))
        ' A review date is written only while its box is ticked; openMR leaves the box unticked
        ' when the element is absent. Both go back in after metd, metrd before metfrd.
        editNode.Remove("/metadata/metainfo", "metrd")
        editNode.Remove("/metadata/metainfo", "metfrd")
        If chkFRevDate.Checked Then editNode.Add("/metadata/metainfo", "/metd", "metfrd", dateConverter.Convert2String(dtPick3.Value))
        If chkRevDate.Checked Then editNode.Add("/metadata/metainfo", "/metd", "metrd", dateConverter.Convert2String(dtPick2.Value))
        editNode.Edit("/metadata/metainfo/metstdn", cboxStdName.Text)
        editNode.Edit("/metadata/metainfo/metstdv", cboxStdVer.Text)

        ' Removing before adding keeps a single metc node. This runs on every Leave, so adding
        ' alone would pile up one contact element per visit to the tab.
        editNode.Remove("/metadata/metainfo", "metc")
        editNode.Add("/metadata/metainfo", "metc", "metc", editNode.createContactInfo(objMRcontact))
    End Sub

    Private Sub btnMRedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMRedit.Click
        Dim ciDialog As frmContact
        Dim ciForm As Integer = 0

        If txtMRcontact.Text = "" Then
            ciDialog = New frmContact(objMRcontact, 1)      ' start off on Person tab
        Else
            ciDialog = New frmContact(objMRcontact, 2)      ' otherwise start off on Organization tab
        End If
        ciDialog.ShowDialog()

        If ciDialog.getUpdated Then    ' if user pressed OK button then get the updated contact information
            objMRcontact = ciDialog.getConInfo()
            ' The read-only box shows whichever name the contact marks as primary.
            If objMRcontact.PrimaryPerson Then
                txtMRcontact.Text = objMRcontact.Person
            Else
                txtMRcontact.Text = objMRcontact.Organization
            End If
        End If
    End Sub

    ''' <summary>
    ''' The review date can only be edited while its box is ticked.
    ''' </summary>
    Private Sub chkRevDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRevDate.CheckedChanged
        If chkRevDate.Checked Then
            dtPick2.Enabled = True
        Else
            dtPick2.Enabled = False
        End If
    End Sub

    Private Sub chkFRevDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFRevDate.CheckedChanged
        If chkFRevDate.Checked Then
            dtPick3.Enabled = True
        Else
            dtPick3.Enabled = False
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Replaces the fixed designer dates with today, so all three pickers start on the same
        ' date. This runs when the tab is made, before Open can fill the pickers.
        dtPick1.Value = Date.Now
        dtPick2.Value = Date.Now
        dtPick3.Value = Date.Now
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim formHELP As New dialog_help("MetadataInformation")
        formHELP.ShowDialog()
    End Sub

End Class
