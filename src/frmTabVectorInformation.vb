Option Explicit On 
Imports System.Collections.Specialized

Imports System.Xml.XPath

Public Class frmTabVectorInformation
    ''' <summary>
    ''' Separates a term's type from its count in each stored entry, e.g. "Point£12" is type "Point"
    ''' with count "12".
    ''' </summary>
    Public Shared sPdelim As String = "£"
    ''' <summary>
    ''' Shared by every instance; entry i here must always match item i in lboxTerms, so every add,
    ''' edit and delete changes both at the same index.
    ''' </summary>
    Public Shared sSDTS As New Collections.Specialized.StringCollection

    Private editnode As EditXML = New EditXML

    ''' <summary>
    ''' The page's choices are saved to the document each time focus leaves it.
    ''' </summary>
    Private Sub frmTabVectorInformation_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        editXMLFile()

    End Sub

    Sub editXMLFile()
        ' ptvctinf is removed first, so leaving the page replaces earlier content, and nothing is
        ' written when the method is neither Point nor Vector. rastinfo is the Raster tab's.
        editnode.Remove("/metadata/spdoinfo", "ptvctinf")

        If frmMain.f31.cboxDirect.SelectedItem = "Point" Or frmMain.f31.cboxDirect.SelectedItem = "Vector" Then
            Dim sPtvctinfo As String = ""

            If rdoSDTS.Checked Then
                ' With no entries this still writes an empty ptvctinf element.
                For i As Integer = 1 To sSDTS.Count
                    Dim sPterm As String = sSDTS.Item(i - 1)                    'Get the term from the collection
                    Dim splitArg(0) As Char
                    splitArg(0) = sPdelim                                       'Split around the delimiter character
                    Dim sSplit() As String = sPterm.Split(splitArg)

                    'Must be SDTS term then true, else its VPF, check this from ption Or whether the sPterm has two elements
                    sPtvctinfo = sPtvctinfo & "<sdtsterm>" & _
                                        "<sdtstype>" & sSplit(0) & "</sdtstype>"
                    ' A count is written only when the entry splits into exactly two parts;
                    ' "Point£12" gives a ptvctcnt of 12, while "Point£" gives an empty one.
                    If sSplit.GetUpperBound(0) = 1 Then                         'if 2 elements, then add count
                        sPtvctinfo = sPtvctinfo & _
                                        "<ptvctcnt>" & sSplit(1) & "</ptvctcnt>"
                    End If

                    sPtvctinfo = sPtvctinfo & "</sdtsterm>"
                Next
                editnode.Add("/metadata/spdoinfo", "/direct", "ptvctinf", sPtvctinfo)
            ElseIf rdoVPF.Checked Then
                ' The level is written even when the term list is empty.
                sPtvctinfo = sPtvctinfo & "<vpfterm>" & _
                        "<vpflevel>" & cboxVPF.SelectedItem & "</vpflevel>"
                For i As Integer = 1 To sSDTS.Count
                    Dim sPterm As String = sSDTS.Item(i - 1)                    'Get the term from the collection
                    Dim splitArg(0) As Char
                    splitArg(0) = sPdelim                                       'Split around the delimiter character
                    Dim sSplit() As String = sPterm.Split(splitArg)

                    'Must be SDTS term then true, else its VPF, check this from ption Or whether the sPterm has two elements
                    sPtvctinfo = sPtvctinfo & _
                                    "<vpfinfo>" & _
                                        "<vpftype>" & sSplit(0) & "</vpftype>"
                    If sSplit.GetUpperBound(0) = 1 Then                         'if 2 elements, then add count
                        sPtvctinfo = sPtvctinfo & _
                                        "<ptvctcnt>" & sSplit(1) & "</ptvctcnt>"
                    End If

                    sPtvctinfo = sPtvctinfo & "</vpfinfo>"
                Next
                sPtvctinfo = sPtvctinfo & "</vpfterm>"
                editnode.Add("/metadata/spdoinfo", "/direct", "ptvctinf", sPtvctinfo)
            End If


        End If
    End Sub

    Private Sub btnAddTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTerm.Click
        ' A new term starts as only the delimiter, so the dialog opens with an empty type and an
        ' empty count.
        Dim sPterm As String = "" & sPdelim & ""
        Dim isSDTS As Boolean
        If rdoSDTS.Checked Then
            isSDTS = True
        Else
            isSDTS = False
        End If
        Dim myTermNiceDialog As New frmTermsDesc(sPterm, isSDTS)

        'Display the dialog which allows user to edit the metadata for a standard section.
        myTermNiceDialog.ShowDialog()


        'after the dialog has closed check this variable to see if the user updated the screen
        'or cancelled it.


        If myTermNiceDialog.getUpdated = False Then
            Exit Sub
        End If


        'Retrieve the standard section data.
        sPterm = myTermNiceDialog.getTerm()
        'alter the data variable for that standard section.
        sSDTS.Add(sPterm)
        ' The list shows "  :  " in place of the delimiter, while the collection keeps the
        ' delimited form that editXMLFile splits.
        sPterm = Replace(sPterm, sPdelim, "  :  ")
        lboxTerms.Items.Add(sPterm)


    End Sub

    Private Sub btnEditTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTerm.Click
        Dim iCount As Integer = lboxTerms.Items.Count
        Dim iSelIndx As Integer = lboxTerms.SelectedIndex
        ' With exactly one item, it is edited even when nothing is selected.
        If iCount = 1 Then                      'Beware iSelIndx = -1 if no collection 
            iSelIndx = 0
        End If
        If iSelIndx = -1 Then
            MessageBox.Show("No description selected for editing.", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If
        Dim sPterm As String = sSDTS.Item(iSelIndx)

        Dim isSDTS As Boolean
        If rdoSDTS.Checked Then
            isSDTS = True
        Else
            isSDTS = False
        End If
        Dim myTermNiceDialog As New frmTermsDesc(sPterm, isSDTS)

        'Display the dialog which allows user to edit the metadata for a standard section.
        myTermNiceDialog.ShowDialog()


        'after the dialog has closed check this variable to see if the user updated the screen
        'or cancelled it.


        If myTermNiceDialog.getUpdated = False Then
            Exit Sub
        End If


        'Retrieve the standard section data.
        sPterm = myTermNiceDialog.getTerm()
        'alter the data variable for that standard section.
        sSDTS.RemoveAt(iSelIndx)
        ' Inserting at the same index keeps the collection and the list aligned.
        sSDTS.Insert(iSelIndx, sPterm)
        sPterm = Replace(sPterm, sPdelim, "  :  ")
        lboxTerms.Items.RemoveAt(iSelIndx)
        lboxTerms.Items.Insert(iSelIndx, sPterm)      'add it to the listbox
        ' Buttons stay disabled until a new selection re-enables them.
        btnEditTerm.Enabled = False
        btnDelTerm.Enabled = False
    End Sub

    Private Sub btnDelTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTerm.Click
        Dim iSelIndx As Integer = lboxTerms.SelectedIndex
        If iSelIndx = -1 Then
            MessageBox.Show("No description selected for deletion.", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        'alter the data variable for that standard section.
        sSDTS.RemoveAt(iSelIndx)
        lboxTerms.Items.RemoveAt(iSelIndx)
        btnEditTerm.Enabled = False
        btnDelTerm.Enabled = False

    End Sub

    Private Sub lboxTerms_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lboxTerms.SelectedIndexChanged
        'manages the amend button
        If Me.lboxTerms.SelectedItems.Count > 0 Then 'if there is something in the listbox
            btnEditTerm.Enabled = True
            btnDelTerm.Enabled = True
        Else
            btnEditTerm.Enabled = False
            btnDelTerm.Enabled = False
        End If

    End Sub

    Private Sub rdoSDTS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSDTS.CheckedChanged
        ' Switching between SDTS and VPF keeps the same term list, so entries made under one mode
        ' are written under the other.
        Panel14.Visible = True
        Panel15.Visible = False
        lblSDTS.Text = "SDTS Terms Description"
    End Sub

    Private Sub rdoVPF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoVPF.CheckedChanged
        Panel14.Visible = True
        Panel15.Visible = True
        lblSDTS.Text = "VPF Terms Description"
    End Sub

    Private Sub rdoNoDesc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNoDesc.CheckedChanged
        Panel14.Visible = False
        Panel15.Visible = False
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim myhelp As New MetaDoc.dialog_help("VectorInformation")

        'Display the dialog
        myhelp.ShowDialog()
    End Sub
End Class
