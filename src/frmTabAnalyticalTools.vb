''' <summary>
''' Keeps a shared, 1-based Collection of ToolClass objects in step with the list box lboxTool, so
''' list index i always matches collection item i+1. Adding and editing open a frmTools dialog and
''' keep its result only when getUpdated is true. Deleting removes the entry from both at once. When
''' focus leaves the form, editXMLFile writes one tool element under /metadata/idinfo for each
''' collection entry. The edit and delete buttons are enabled only while a list item is selected.
''' </summary>
Public Class frmTabAnalyticalTools

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Shared, so every instance of this form reads and changes the same tools; 1-based, unlike the
    ''' list box.
    ''' </summary>
    Public Shared idTools As New Collection
    Public Shared sPdelim As String = Global.Microsoft.VisualBasic.ChrW(163)

    Dim editNode As New EditXML


    Private Sub btnToolAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToolAdd.Click

        Dim sTitle As String = ""

        Dim newTool As ToolClass = New ToolClass
        Dim newTools As frmTools = New frmTools

        newTools.ShowDialog()
        If newTools.getUpdated Then
            newTool = newTools.getObjTool()
            idTools.Add(newTool)
            sTitle = newTool.ToolDesc
            lboxTool.Items.Add(sTitle)
        End If


    End Sub

    Private Sub btnToolEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToolEdit.Click

        Dim iToolCount As Integer = lboxTool.Items.Count
        Dim idxTool As Integer = lboxTool.SelectedIndex

        ' With only one tool present it is edited even if nothing is selected; for example, a
        ' count of 1 and SelectedIndex -1 gives index 0.
        If iToolCount = 1 Then
            idxTool = 0
        End If

        If idxTool = -1 Then
            MessageBox.Show("No tool chosen for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim sDesc As String = ""
        Dim newTool As ToolClass = idTools.Item(idxTool + 1)

        Dim newTools As frmTools = New frmTools(newTool)
        newTools.ShowDialog()
        If newTools.getUpdated Then
            newTool = newTools.getObjTool()

            ' Inserting before position idx+1 pushes the old tool to idx+2, which the next line
            ' removes; for example, with idx 2 the new tool lands at 3 and the old one moves to 4
            ' and is dropped.
            idTools.Add(newTool, , idxTool + 1)
            idTools.Remove(idxTool + 2)

            sDesc = newTool.ToolDesc
            ' The list box repeats the same insert-then-remove, so the new description takes the
            ' old one's place.
            lboxTool.Items.Insert(idxTool, sDesc)
            lboxTool.Items.RemoveAt(idxTool + 1)
        End If

        btnToolEdit.Enabled = False
        btnToolDelete.Enabled = False

    End Sub

    Private Sub btnToolDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToolDelete.Click

        Dim idxTool As Integer = lboxTool.SelectedIndex

        If idxTool = -1 Then
            MessageBox.Show("No tool chosen for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        lboxTool.Items.RemoveAt(idxTool)
        ' The list index is 0-based and the Collection is 1-based, hence the +1.
        idTools.Remove(idxTool + 1)

        btnToolEdit.Enabled = False
        btnToolDelete.Enabled = False

    End Sub

    Private Sub lboxTool_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxTool.SelectedIndexChanged

        If lboxTool.SelectedItems.Count > 0 Then
            btnToolEdit.Enabled = True
            btnToolDelete.Enabled = True
        Else
            btnToolEdit.Enabled = False
            btnToolDelete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Leaving the form is the point where the collection is written back to the XML.
    ''' </summary>
    Private Sub frmTabAnalyticalTools_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

        editXMLFile()

    End Sub

    Public Sub editXMLFile()

        Dim sSecInfo As String
        Dim myTool As ToolClass

        ' Called before the loop, so the tool elements are rebuilt from the current collection.
        editNode.Remove("/metadata/idinfo", "tool")

        For i As Integer = idTools.Count To 1 Step -1

            myTool = idTools.Item(i)
            ' Every text value below goes through SecurityElement.Escape, so characters such as <
            ' or & in user text do not break the markup fragment.
            sSecInfo = ""

            ' Tool Description
            sSecInfo = sSecInfo & "<tooldesc>" & System.Security.SecurityElement.Escape(myTool.ToolDesc) & "</tooldesc>"

            ' Tool Access
            sSecInfo = sSecInfo & "<toolacc><onlink>" & System.Security.SecurityElement.Escape(myTool.ToolLink) & "</onlink><toolinst>" & System.Security.SecurityElement.Escape(myTool.ToolAccess) & "</toolinst><toolcomp>" & System.Security.SecurityElement.Escape(myTool.ToolOS) & "</toolcomp></toolacc>"

            ' Tool Contact
            If myTool.boolContact Then
                ' The contact block is written only when boolContact is set, and the citation
                ' block only when boolCitation is set.
                sSecInfo = sSecInfo & "<toolcont>"
                sSecInfo = sSecInfo & editNode.createContactInfo(myTool.ToolContact)
                sSecInfo = sSecInfo & "</toolcont>"
            End If

            ' Tool Citation
            If myTool.boolCitation Then
                sSecInfo = sSecInfo & "<toolcite>"
                sSecInfo = sSecInfo & editNode.createCiteInfo(myTool.ToolCite, myTool.boolCiteLWC, myTool.ToolCiteLWC)
                sSecInfo = sSecInfo & "</toolcite>"
            End If

            ' Add data to file
            editNode.Add("/metadata/idinfo", "/secinfo", "tool", sSecInfo)

        Next


    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Opens the help dialog for this tab modally.
        Dim ega As New dialog_help("AnalyticalTools")
        ega.ShowDialog()
    End Sub
End Class
