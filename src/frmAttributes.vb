' A dialog for editing one attribute record. Load copies the shared oAttrib into the controls,
' fills the parent combo by walking frmTabDetailedDescription's tree, and lists the attribute's
' validity dates. The date buttons change sValDates and lboxDates together so that their indexes
' stay matched. OK validates the fields, writes them back into oAttrib, sets bUpdate and passes
' the chosen parent name and node to frmTabDetailedDescription. Callers read getUpdated and
' getAttrib after the dialog closes, and the Shared fields keep those results.
Option Strict Off

Public Class frmAttributes

    ''' <summary>
    ''' Set True only by a successful OK. Load and Cancel reset it to False.
    ''' </summary>
    Public Shared bUpdate As Boolean
    ''' <summary>
    ''' TreeNodes in the same order as the combo_parentnode items. Collection is 1-based, so combo
    ''' index i maps to parentNodes(i + 1).
    ''' </summary>
    Private parentNodes As Collection = New Collection
    ''' <summary>
    ''' The record being edited. It is Shared, so each new instance of the form replaces it for
    ''' every reader of getAttrib.
    ''' </summary>
    Public Shared oAttrib As AttribClass = New AttribClass
    ''' <summary>
    ''' Each entry is a begin date, optionally followed by sPdelim and an end date. Entry i is shown
    ''' as lboxDates item i.
    ''' </summary>
    Private Shared sValDates As System.Collections.Specialized.StringCollection = New System.Collections.Specialized.StringCollection
    ''' <summary>
    ''' Keys into frmTabDetailedDescription.cEAdomtypes and cEAdomains. OK assigns this collection
    ''' back to oAttrib unchanged.
    ''' </summary>
    Private Shared cDomValIndex As Collection = New Collection
    ''' <summary>
    ''' Separator inside stored date and codeset strings. For example, "x£y" is shown as "begin: x
    ''' end: y".
    ''' </summary>
    Private Shared sPdelim As String = "£"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        oAttrib = New AttribClass

        'Add any initialization after the InitializeComponent() call

    End Sub
    ''' <summary>
    ''' The passed attribute becomes the shared oAttrib that Load reads from and OK writes to.
    ''' </summary>
    Public Sub New(ByVal inAttrib As AttribClass)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        oAttrib = New AttribClass
        oAttrib = inAttrib

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmAttributes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iIndex As Integer = 0
        Dim I As Integer = 0
        Dim iDVindex As Integer = 0
        Dim sDOMtype As String

        ' Reset so that closing the form any way other than OK reports no update.
        bUpdate = False

        sValDates = New System.Collections.Specialized.StringCollection
        ' sValDates holds whatever ValueDates returns. The date buttons edit it, and OK assigns it
        ' back to oAttrib.
        sValDates = oAttrib.ValueDates

        cDomValIndex = New Collection
        cDomValIndex = oAttrib.DomainValues   ' collection of index numbers into cEADomType list

        ' load the required form fields if necessary
        txtLabel.Text = oAttrib.Label
        txtDef.Text = oAttrib.Definition
        txtDefSource.Text = oAttrib.DefSource
        numAccuracy.Value = oAttrib.Accuracy
        txtAccExplain.Text = oAttrib.AccExplain
        ' An empty frequency clears the combo. A value not in the list is kept as free text, and a
        ' listed value is selected by index.
        If oAttrib.MeasureFreq = "" Then
            cboxFreq.SelectedIndex = -1
            cboxFreq.Text = ""
        Else
            iIndex = cboxFreq.FindStringExact(oAttrib.MeasureFreq)
            If iIndex = -1 Then
                cboxFreq.Text = oAttrib.MeasureFreq
            Else
                cboxFreq.SelectedIndex = iIndex
            End If
        End If

        combo_parentnode.Items.Clear()

        ' Load the Parent node combobox with possible parents from the Tree View
        Dim topNode As TreeNode
        ' recursiveTreeView appends to combo_parentnode and parentNodes in step.
        For Each topNode In frmTabDetailedDescription.treeNodes
            recursiveTreeView(topNode)
        Next

        ' With no candidate parents, the Cancel handler runs, setting bUpdate False and closing
        ' the form from inside Load.
        If combo_parentnode.Items.Count = 0 Then
            MsgBox("You need to create at least one ENITY in order to be able to add an ATTRIBUTE", MsgBoxStyle.Exclamation, "ERROR")
            btnCancel_Click(sender, e)
        End If

        ' try and set the parent node from the treenodecollection
        Dim tn As TreeNode = frmTabDetailedDescription.selectedNode
        If Not IsNothing(tn) Then
            ' Pick the first listed entry that is this very node, or -1, which leaves
            ' no parent chosen. Setting SelectedIndex raises SelectedIndexChanged and rechecks the
            ' OK button.
            Dim iSel As Integer = -1
            ' parentNodes is 1-based, so iP - 1 is the combo index. For example, a match at iP = 3
            ' selects combo item 2.
            For iP As Integer = 1 To parentNodes.Count
                If parentNodes(iP) Is tn Then
                    iSel = iP - 1
                    Exit For
                End If
            Next
            combo_parentnode.SelectedIndex = iSel
        End If

        ' build a one line summary e.g. domain type and value or min/max
        sDOMtype = ""
        Dim ead_e As New AttribDomain_Enum
        Dim ead_r As New AttribDomain_Range
        Dim sDOMvalue As String = ""
        Dim a() As String

        ' For each stored domain index, the type in cEAdomtypes decides how the cEAdomains entry
        ' is cast and summarised. Enum shows its value, range shows min and max, codeset shows the
        ' text before sPdelim, and unrep shows the first 60 characters. Any other type raises an
        ' error box.
        iIndex = cDomValIndex.Count()
        For I = 1 To iIndex
            iDVindex = cDomValIndex.Item(I)
            sDOMtype = CType(frmTabDetailedDescription.cEAdomtypes.Item(iDVindex), String)
            Select Case sDOMtype
                Case "enum"
                    ead_e = CType(frmTabDetailedDescription.cEAdomains.Item(iDVindex), AttribDomain_Enum)
                    sDOMvalue = "Enumerated: " & ead_e.DomainValue

                Case "range"
                    ead_r = CType(frmTabDetailedDescription.cEAdomains.Item(iDVindex), AttribDomain_Range)
                    sDOMvalue = "Range: min = " & ead_r.DomMinimum & "  max = " & ead_r.DomMaximum

                Case "codeset"
                    sDOMvalue = CType(frmTabDetailedDescription.cEAdomains.Item(iDVindex), String)
                    ' A codeset entry holds fields separated by sPdelim, and only the first is
                    ' summarised.
                    a = Split(sDOMvalue, sPdelim)
                    sDOMvalue = "Codeset: " & a(0)

                Case "unrep"
                    sDOMvalue = CType(frmTabDetailedDescription.cEAdomains.Item(iDVindex), String)
                    sDOMvalue = "Unrepresentable: " & Microsoft.VisualBasic.Left(sDOMvalue, 60)

                Case Else
                    MessageBox.Show("Domain Value Type out of range", "Attribute Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Select
        Next

        ' fill the date listbox
        iIndex = sValDates.Count
        ' The "   end:" part is added only when an entry splits into exactly two pieces. A string
        ' with no sPdelim shows only its begin date.
        If iIndex > 0 Then
            iIndex -= 1
            Dim sTemp As String
            For I = 0 To iIndex
                sTemp = sValDates.Item(I)
                a = Split(sTemp, sPdelim)
                sDOMvalue = "begin: " & a(0)
                If a.GetLength(0) = 2 Then
                    sDOMvalue &= "   end: " & a(1)
                End If
                lboxDates.Items.Add(sDOMvalue)
            Next I
        Else
            lboxDates.Items.Clear()
        End If

    End Sub
    ''' <summary>
    ''' Visits a node and then its children depth-first, so combo order follows the tree's
    ''' pre-order. A node is offered when its FullPath is a key in cEAentities, or a key in
    ''' cEAdomtypes whose type is enum or range.
    ''' </summary>
    Private Sub recursiveTreeView(ByVal n As TreeNode)
        ' Entities and enum/range attributes are offered as possible parent nodes
        Dim eadMy As EAdetailClass
        Try
            'check if entity
            eadMy = CType(frmTabDetailedDescription.cEAentities.Item(n.FullPath), EAdetailClass)
            combo_parentnode.Items.Add(n.Text)
            parentNodes.Add(n)  ' same index number as the combo list
        Catch ex As Exception
            'Do nothing; came here because the node is not an entity.
        End Try

        Try
            'and attributes
            Dim sDOMtype As String
            ' Same pattern as above: an absent key throws, and the node is skipped.
            sDOMtype = CType(frmTabDetailedDescription.cEAdomtypes.Item(n.FullPath), String)
            If (sDOMtype = "enum" Or sDOMtype = "range") Then
                combo_parentnode.Items.Add(n.Text)
                parentNodes.Add(n)  ' same index number as the combo list
            End If
        Catch ex As Exception
            'Do nothing; came here because the node is not an entity or attribute.
        End Try

        ' recurse through any branches
        Dim tn As TreeNode
        For Each tn In n.Nodes
            recursiveTreeView(tn)
        Next
    End Sub
    Private Sub btnAddDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDate.Click
        Dim sTemp As String = ""
        Dim a() As String
        Dim dTypeDialog As New frmAttribDates(sTemp)

        dTypeDialog.ShowDialog()
        ' The date is appended to sValDates and lboxDates together only when the dialog reports an
        ' update, keeping their indexes aligned.
        If dTypeDialog.getUpdated() Then
            ' get the dates from the dialog
            sTemp = dTypeDialog.getAttribDate

            sValDates.Add(sTemp)

            a = Split(sTemp, sPdelim)
            sTemp = "begin: " & a(0)
            If a.GetLength(0) = 2 Then
                sTemp &= "   end: " & a(1)
            End If
            lboxDates.Items.Add(sTemp)
        End If
    End Sub
    Private Sub btnEditDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditDate.Click
        Dim sTemp As String
        Dim a() As String

        Dim iNum As Integer = lboxDates.Items.Count
        Dim iIndex As Integer = lboxDates.SelectedIndex
        ' When exactly one date exists, it is edited even if nothing is selected.
        If iNum = 1 Then
            iIndex = 0
        End If

        If iIndex = -1 Then
            MessageBox.Show("No date selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        sTemp = sValDates.Item(iIndex)

        Dim dTypeDialog As New frmAttribDates(sTemp)
        dTypeDialog.ShowDialog()
        If dTypeDialog.getUpdated() Then
            ' get the dates from the dialog
            sTemp = dTypeDialog.getAttribDate

            ' Inserting and then removing index + 1 replaces the entry in place, because the old
            ' entry is shifted to index + 1. The listbox is updated the same way below.
            sValDates.Insert(iIndex, sTemp)
            sValDates.RemoveAt(iIndex + 1)

            a = Split(sTemp, sPdelim)
            sTemp = "begin: " & a(0)
            If a.GetLength(0) = 2 Then
                sTemp &= "   end: " & a(1)
            End If
            lboxDates.Items.Insert(iIndex, sTemp)
            lboxDates.Items.RemoveAt(iIndex + 1)
        End If
        ' Edit and Delete stay disabled until lboxDates_SelectedIndexChanged sees a new selection.
        btnEditDate.Enabled = False
        btnDelDate.Enabled = False
    End Sub
    Private Sub btnDelDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelDate.Click
        Dim iIndex As Integer = lboxDates.SelectedIndex
        If iIndex = -1 Then
            MessageBox.Show("No date selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The same index is removed from both lists so that they stay aligned.
        sValDates.RemoveAt(iIndex)
        lboxDates.Items.RemoveAt(iIndex)
        btnEditDate.Enabled = False
        btnDelDate.Enabled = False
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OK can only be clicked once checkRequiredFields finds trimmed, non-blank text. These
        ' checks test the untrimmed text and also require an explanation whenever accuracy is
        ' above zero.
        If txtLabel.Text = "" Then
            MessageBox.Show("The attribute needs a label!", "Insufficient information in description", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txtDef.Text = "" Then
            MessageBox.Show("The attribute needs a definition!", "Insufficient information in description", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txtDefSource.Text = "" Then
            MessageBox.Show("The attribute needs a definition source!", "Insufficient information in description", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If numAccuracy.Value > 0 Then
            If txtAccExplain.Text = "" Then
                MessageBox.Show("The accuracy value needs an explanation!", "Insufficient information in description", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        oAttrib.Label = txtLabel.Text
        oAttrib.Definition = txtDef.Text
        oAttrib.DefSource = txtDefSource.Text
        oAttrib.DomainValues = cDomValIndex
        oAttrib.ValueDates = sValDates
        oAttrib.Accuracy = numAccuracy.Value
        oAttrib.AccExplain = txtAccExplain.Text
        oAttrib.MeasureFreq = cboxFreq.Text


        bUpdate = True
        ' The parent's display text and its TreeNode are handed over through
        ' frmTabDetailedDescription's shared fields. The combo index is offset by one for the
        ' 1-based parentNodes.
        frmTabDetailedDescription.selectedNode2Add = combo_parentnode.SelectedItem.ToString
        frmTabDetailedDescription.selectedNode4Add = CType(parentNodes(combo_parentnode.SelectedIndex + 1), TreeNode)
        ' Close, not Dispose: under Mono a modal dialog that disposes itself leaves the other
        ' windows disabled. bUpdate and oAttrib are Shared, so getUpdated and getAttrib still work.
        Close()

    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel leaves oAttrib's fields untouched, but edits made through the date buttons have
        ' already been applied to sValDates.
        bUpdate = False
        Close()
    End Sub
    ''' <summary>
    ''' Enables OK only when a parent is chosen and the label, definition and definition source are
    ''' non-blank after trimming. It runs on each of those fields' change events.
    ''' </summary>
    Private Sub checkRequiredFields()
        If (combo_parentnode.SelectedIndex = -1 Or _
            txtLabel.Text.Trim = "" Or _
            txtDef.Text.Trim = "" Or _
            txtDefSource.Text.Trim = "") Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub
    Private Sub txtLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLabel.TextChanged
        checkRequiredFields()
    End Sub
    Private Sub txtDef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDef.TextChanged
        checkRequiredFields()
    End Sub
    Private Sub txtDefSource_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDefSource.TextChanged
        checkRequiredFields()
    End Sub
    ''' <summary>
    ''' Both getters read Shared fields, so they still return the dialog's result after Close.
    ''' </summary>
    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function
    Public Function getAttrib() As AttribClass
        Return oAttrib
    End Function


    Private Sub lboxDates_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxDates.SelectedIndexChanged
        ' Edit and Delete are usable only while a date is selected.
        If lboxDates.SelectedItems.Count > 0 Then
            btnEditDate.Enabled = True
            btnDelDate.Enabled = True
        Else
            btnEditDate.Enabled = False
            btnDelDate.Enabled = False
        End If
    End Sub

    Private Sub combo_parentnode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_parentnode.SelectedIndexChanged
        checkRequiredFields()
    End Sub

    Private Sub button_example_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Opens the help dialog on its "Attributes" topic.
        Dim dialog_example As New MetaDoc.dialog_help("Attributes")
        dialog_example.ShowDialog()
    End Sub

End Class
