Imports System.configuration.ConfigurationManager
Imports System.Collections.Generic

''' <summary>
''' Holds this tab's fields and lists, and rewrites the browse, crossref, datacred and native parts
''' of the metadata document from them.
''' </summary>
Public Class frmTabMiscellaneous

    Private editNode As New EditXML

    'declare public strings
    Public Shared sPdelim As String = "£" ' Metadata Stream delimiter
    Public Shared sBrowseGraphics As New Specialized.StringCollection
    ''' <summary>
    ''' XRefBase, bXRefLWC and XRefLarge are parallel 1-based collections. Entry n in each is the
    ''' same cross-reference, shown at lboxXRef index n-1, so every add, edit or delete must touch
    ''' all three and the listbox together.
    ''' </summary>
    Public Shared XRefBase As New Collection
    Public Shared bXRefLWC As New Collection
    Public Shared XRefLarge As New Collection

    Private Sub lboxBrGraphic_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxBrGraphic.SelectedIndexChanged
        If Me.lboxBrGraphic.SelectedItems.Count > 0 Then
            Me.btnGraphicEdit.Enabled = True
            Me.btnGraphicDelete.Enabled = True
        Else
            Me.btnGraphicEdit.Enabled = False
            Me.btnGraphicDelete.Enabled = False
        End If
    End Sub

    Private Sub lboxXRef_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxXRef.SelectedIndexChanged
        If Me.lboxXRef.SelectedItems.Count > 0 Then
            Me.btnXRefEdit.Enabled = True
            Me.btnXRefDelete.Enabled = True
        Else
            Me.btnXRefEdit.Enabled = False
            Me.btnXRefDelete.Enabled = False
        End If
    End Sub

    Private Sub btnGraphicAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraphicAdd.Click
        'see if the user chooses to add a browse graphic
        Dim BrGraphicForm As New frmBrowseGraphic
        BrGraphicForm.ShowDialog()
        'Accessing the public variables from the ModalForm that was opened
        If BrGraphicForm.getUpdated = True Then
            Dim sStream As String = BrGraphicForm.getBrowseG
            sBrowseGraphics.Add(sStream) 'send the stream to a variable for the save writing
            ' now put the display portion (tne name and desciption) into a listbox
            Dim BrStr() As String = frmBrowseGraphic.splitBrowseG(sStream)
            ' The list shows only the name and the description.
            sStream = BrStr(0) & "    " & BrStr(1)
            Me.lboxBrGraphic.Items.Add(sStream)
        End If
        BrGraphicForm.Dispose()
    End Sub

    Private Sub btnGraphicEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraphicEdit.Click
        'see if user has selected a graphic for editing
        Dim iLbValue, iVariableindexNUM, iConstant As Integer
        Dim sVariableStream As String
        Dim EditBrowseGraphicFrame As frmBrowseGraphic
        iLbValue = Me.lboxBrGraphic.Items.Count
        iVariableindexNUM = Me.lboxBrGraphic.SelectedIndex
        ' With exactly one item the edit goes ahead on item 0 even if nothing is selected.
        If iLbValue = 1 Then
            iVariableindexNUM = 0
        End If
        If iVariableindexNUM = -1 Then
            MessageBox.Show("No graphic selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else 'process allowed since a graphic is selected
            ' The StringCollection is 0-based, so the listbox index is used directly.
            sVariableStream = sBrowseGraphics.Item(iVariableindexNUM)
            EditBrowseGraphicFrame = New frmBrowseGraphic(sVariableStream)
            EditBrowseGraphicFrame.ShowDialog()
            'Accessing the public variables from the ModalForm that was opened
            If EditBrowseGraphicFrame.getUpdated = True Then
                'get the new Graphic stream via the property page
                sBrowseGraphics.Insert(iVariableindexNUM, EditBrowseGraphicFrame.getBrowseG)
                ' now put the display portion (tne new name and desciption) back into the listbox
                Dim GraphS() As String = frmBrowseGraphic.splitBrowseG(EditBrowseGraphicFrame.getBrowseG)
                sVariableStream = GraphS(0) & "    " & GraphS(1)
                ' The new entry goes in at the same index first, which pushes the old entry to
                ' index+1; the two RemoveAt calls below depend on that order.
                Me.lboxBrGraphic.Items.Insert(iVariableindexNUM, sVariableStream)
                iConstant = iVariableindexNUM + 1
                'remove the old information
                sBrowseGraphics.RemoveAt(iConstant)
                Me.lboxBrGraphic.Items.RemoveAt(iConstant)
            End If
            EditBrowseGraphicFrame.Dispose()
            ' The buttons are turned off because the selection no longer matches after the insert
            ' and remove.
            Me.btnGraphicEdit.Enabled = False
            Me.btnGraphicDelete.Enabled = False
        End If
    End Sub

    Private Sub btnGraphicDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraphicDelete.Click
        'see if user has selected Graphic for deletion
        Dim iVariableindexNUM As Integer = 0
        iVariableindexNUM = Me.lboxBrGraphic.SelectedIndex
        If iVariableindexNUM = -1 Then
            MessageBox.Show("No graphic selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else 'process allowed since a graphic is selected
            ' The same index is removed from the collection and the listbox to keep them aligned.
            sBrowseGraphics.RemoveAt(iVariableindexNUM)
            Me.lboxBrGraphic.Items.RemoveAt(iVariableindexNUM)
            Me.btnGraphicEdit.Enabled = False
            Me.btnGraphicDelete.Enabled = False
        End If
    End Sub

    Private Sub btnXRefAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXRefAdd.Click
        Dim Xreffrm As frmCiteInfo
        Dim XrefData As CiteInfo = New CiteInfo
        Dim XrefLWCData As CiteInfo = New CiteInfo
        Dim bXreflwc As Boolean = False
        Dim sXrefvariable As String = ""
        Dim iLbValue As Integer = 0
        Xreffrm = New frmCiteInfo(XrefData, XrefLWCData, bXreflwc, frmMain.getTimeStyle())
        Xreffrm.ShowDialog()
        'get back data 
        If Xreffrm.getUpdated() = False Then
            Xreffrm.Dispose()
            Exit Sub
        End If
        XrefData = Xreffrm.getNewCite
        bXreflwc = Xreffrm.getLWC
        If bXreflwc = True Then
            XrefLWCData = Xreffrm.getNewLWC
        End If
        Xreffrm.Dispose()

        'save the data
        XRefBase.Add(XrefData)
        ' The class name is required here because the local bXreflwc differs only in case, and
        ' Visual Basic names are case-insensitive, so the bare name would mean the local Boolean.
        frmTabMiscellaneous.bXRefLWC.Add(bXreflwc)
        ' This is stored even when there is no LWC, leaving the empty CiteInfo in place so the
        ' three collections keep the same length.
        XRefLarge.Add(XrefLWCData)

        'Put information into display box
        sXrefvariable = Strings.Left(XrefData.Author, 25) & "   " & Strings.Left(XrefData.Title, 25)
        Me.lboxXRef.Items.Add(sXrefvariable)
    End Sub

    Private Sub btnXRefEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXRefEdit.Click
        'see if user has selected a cross-reference for editing
        Dim iLbValue, iVariableindexNUM, iConstant As Integer
        Dim sVariableStream As String
        Dim EditXRefFrame As frmCiteInfo
        Dim XrefData, XrefLWCData As CiteInfo
        Dim bEXreflwc As Boolean
        iLbValue = Me.lboxXRef.Items.Count
        iVariableindexNUM = Me.lboxXRef.SelectedIndex
        If iLbValue = 1 Then
            iVariableindexNUM = 0
        End If
        If iVariableindexNUM = -1 Then
            MessageBox.Show("No cross-reference selected for editing", "Cross-reference selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else 'process allowed since a cros-reference is selected
            'retrieve data
            XrefData = XRefBase(iVariableindexNUM + 1)
            XrefLWCData = XRefLarge(iVariableindexNUM + 1)
            bEXreflwc = bXRefLWC(iVariableindexNUM + 1)
            sVariableStream = ""
            EditXRefFrame = New frmCiteInfo(XrefData, XrefLWCData, bEXreflwc, frmMain.getTimeStyle())
            EditXRefFrame.ShowDialog()
            'saved the editted data
            If EditXRefFrame.getUpdated = True Then
                XrefData = EditXRefFrame.getNewCite
                bEXreflwc = EditXRefFrame.getLWC()
                ' If LWC is off, the earlier LWC data is stored again unchanged.
                If bEXreflwc = True Then
                    XrefLWCData = EditXRefFrame.getNewLWC
                End If
                'save the data
                XRefBase.Add(XrefData, , iVariableindexNUM + 1)
                bXRefLWC.Add(bEXreflwc, , iVariableindexNUM + 1)
                XRefLarge.Add(XrefLWCData, , iVariableindexNUM + 1)
                ' delete the older data
                XRefBase.Remove(iVariableindexNUM + 2)
                bXRefLWC.Remove(iVariableindexNUM + 2)
                XRefLarge.Remove(iVariableindexNUM + 2)

                '  put the name into display listbox
                sVariableStream = Strings.Left(XrefData.Author, 25) & "   " & Strings.Left(XrefData.Title, 25)
                Me.lboxXRef.Items.Insert(iVariableindexNUM, sVariableStream)
                iConstant = iVariableindexNUM + 1
                'remove the old information
                Me.lboxXRef.Items.RemoveAt(iConstant)
                Me.btnXRefEdit.Enabled = False
                Me.btnXRefDelete.Enabled = False
            End If
            EditXRefFrame.Dispose()
        End If
    End Sub

    Private Sub btnXRefDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXRefDelete.Click
        'see if user has selected a Cross-Reference for deletion
        Dim iVariableindexNUM As Integer = 0
        iVariableindexNUM = Me.lboxXRef.SelectedIndex
        If iVariableindexNUM = -1 Then
            MessageBox.Show("No cross-reference selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else 'process allowed since a Cross-Reeference is selected
            ' Collection positions are listbox index + 1.
            XRefBase.Remove(iVariableindexNUM + 1)
            bXRefLWC.Remove(iVariableindexNUM + 1)
            XRefLarge.Remove(iVariableindexNUM + 1)
            Me.lboxXRef.Items.RemoveAt(iVariableindexNUM)
            Me.btnXRefEdit.Enabled = False
            Me.btnXRefDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The text is written into the document whenever focus leaves the box, so no separate save
    ''' step is needed.
    ''' </summary>
    Private Sub txtDScredit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDScredit.Leave
        editXMLFile()
    End Sub

    Private Sub txtDSenviron_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDSenviron.Leave
        editXMLFile()
    End Sub

    Private Sub frmTabMiscellaneous_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        editXMLFile()
    End Sub

    ''' <summary>
    ''' The browse and crossref elements are removed and then rebuilt from the shared collections on
    ''' every call, so the collections are what end up in the document.
    ''' </summary>
    Public Sub editXMLFile()
        'remove browse, cross refs
        editNode.Remove("/metadata/idinfo", "browse")
        editNode.Remove("/metadata/idinfo", "crossref")

        'Edit data set credit and native environment
        editNode.Edit("/metadata/idinfo/datacred", txtDScredit.Text.Trim)
        editNode.Edit("/metadata/idinfo/native", txtDSenviron.Text.Trim)

        'create cross refs
        For i1 As Integer = XRefBase.Count To 1 Step -1
            Dim citeInfoText As String = ""
            citeInfoText = citeInfoText & editNode.createCiteInfo(XRefBase.Item(i1), bXRefLWC.Item(i1), XRefLarge.Item(i1))
            editNode.Add("/metadata/idinfo", "/native", "crossref", citeInfoText)
        Next

        'add browse tags
        Dim graphicKeys() As String
        Dim graphicText As String

        ' sBrowseGraphics is 0-based, so item i-1 is read.
        For i As Integer = sBrowseGraphics.Count To 1 Step -1
            ' Each stored graphic needs at least three fields.
            graphicKeys = frmBrowseGraphic.splitBrowseG(sBrowseGraphics(i - 1))
            graphicText = ""
            graphicText = graphicText & "<browsen>" & System.Security.SecurityElement.Escape(graphicKeys(0)) & "</browsen>" & _
                "<browsed>" & System.Security.SecurityElement.Escape(graphicKeys(1)) & "</browsed>" & _
                "<browset>" & System.Security.SecurityElement.Escape(graphicKeys(2)) & "</browset>"
            editNode.Add("/metadata/idinfo", "/native", "browse", graphicText)
        Next
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Open the help dialog
        Dim dlg As New dialog_help("Miscellaneous")
        dlg.ShowDialog()
    End Sub
End Class
