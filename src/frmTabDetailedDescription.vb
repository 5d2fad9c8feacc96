Option Strict On
Option Explicit On

Imports System.Xml
Imports System.Globalization
Imports System.Security

Public Class frmTabDetailedDescription
    Private editNode As New EditXML()

    ''' <summary>
    ''' Each node below ROOT keeps its object in Tag and its kind in Name: "entity", "attribute",
    ''' or the domain type ("enum", "range", "codeset", "unrep"). The four collections are keyed by
    ''' node FullPath and filled from the tree in pre-order, and the position lists (AttribColl,
    ''' DomainValues, MoreAttributes) point into them, so both are rebuilt after a delete.
    ''' </summary>
    Public Shared cEAentities As New Collection
    Public Shared cEAttribs As New Collection
    Public Shared cEAdomains As New Collection
    Public Shared cEAdomtypes As New Collection
    Public Shared selectedNode2Add As String = ""
    Private Shared oSelectedNode As TreeNode
    Private Shared oSelectedNode4Add As TreeNode
    Private Shared sPdelim As String = "£"

    ''' <summary>
    ''' The top-level nodes of f51's tree (ROOT only). Callers recurse into the branches themselves.
    ''' </summary>
    Public Shared ReadOnly Property treeNodes() As TreeNodeCollection
        Get
            Return frmMain.f51.treeview_elements.Nodes
        End Get
    End Property

    ''' <summary>
    ''' The node selected in the tree. A node no longer in the tree (e.g. removed by initEA) reads
    ''' as Nothing.
    ''' </summary>
    Public Shared Property selectedNode() As TreeNode
        Get
            Return inTree(oSelectedNode)
        End Get
        Set(ByVal Value As TreeNode)
            oSelectedNode = Value
        End Set
    End Property

    ''' <summary>
    ''' The parent under which a dialog asks to add its new node.
    ''' </summary>
    Public Shared Property selectedNode4Add() As TreeNode
        Get
            Return inTree(oSelectedNode4Add)
        End Get
        Set(ByVal Value As TreeNode)
            oSelectedNode4Add = Value
        End Set
    End Property

    Private Shared Function inTree(ByVal n As TreeNode) As TreeNode
        Dim top As TreeNode = n
        Do While top IsNot Nothing AndAlso top.Parent IsNot Nothing
            top = top.Parent
        Loop
        If top Is Nothing OrElse top.Name <> "ROOT" Then Return Nothing
        Return n
    End Function

    Public Shared Sub setSelectedNode2Add(ByVal sText As String, ByVal oNode As TreeNode)
        selectedNode2Add = sText
        selectedNode4Add = oNode
    End Sub

    ''' <summary>
    ''' EntityType is hidden and not written to the xml, so no type is chosen here.
    ''' </summary>
    Public Shared Function getEntityType() As String
        Return ""
    End Function

#Region "Tree and collections"
    Private Shared Function nodeText(ByVal sKind As String, ByVal oItem As Object) As String
        Select Case sKind
            Case "entity"
                Return CType(oItem, EAdetailClass).EntityLabel
            Case "attribute"
                Return CType(oItem, AttribClass).Label
            Case "enum"
                Return "Enumerated: " & CType(oItem, AttribDomain_Enum).DomainValue
            Case "range"
                Dim r As AttribDomain_Range = CType(oItem, AttribDomain_Range)
                Return "Range: min = " & r.DomMinimum & "  max = " & r.DomMaximum
            Case "codeset"
                Return "Codeset: " & Split(CStr(oItem), sPdelim)(0)
            Case Else
                Return "Unrepresentable: " & Microsoft.VisualBasic.Left(CStr(oItem), 60)
        End Select
    End Function

    Private Function newNode(ByVal sKind As String, ByVal oItem As Object) As TreeNode
        Dim n As New TreeNode(nodeText(sKind, oItem))
        n.Name = sKind
        n.Tag = oItem
        Return n
    End Function

    ''' <summary>
    ''' Adds a node and its branches to the collections in pre-order and appends each position to
    ''' the parent's position list (cPositions).
    ''' </summary>
    Private Sub register(ByVal n As TreeNode, ByVal cPositions As Collection)
        Select Case n.Name
            Case "entity"
                Dim ent As EAdetailClass = CType(n.Tag, EAdetailClass)
                ent.AttribColl = New Collection
                cPositions = ent.AttribColl
                addKeyed(cEAentities, ent, n.FullPath)
            Case "attribute"
                Dim att As AttribClass = CType(n.Tag, AttribClass)
                addKeyed(cEAttribs, att, n.FullPath)
                cPositions.Add(cEAttribs.Count)
                att.DomainValues = New Collection
                cPositions = att.DomainValues
            Case Else
                addKeyed(cEAdomtypes, n.Name, n.FullPath)
                addKeyed(cEAdomains, n.Tag, n.FullPath)
                cPositions.Add(cEAdomtypes.Count)
                If n.Name = "enum" Then
                    CType(n.Tag, AttribDomain_Enum).MoreAttributes = New Collection
                    cPositions = CType(n.Tag, AttribDomain_Enum).MoreAttributes
                ElseIf n.Name = "range" Then
                    CType(n.Tag, AttribDomain_Range).MoreAttributes = New Collection
                    cPositions = CType(n.Tag, AttribDomain_Range).MoreAttributes
                End If
        End Select
        For Each c As TreeNode In n.Nodes
            register(c, cPositions)
        Next
    End Sub

    ' Two same-label siblings share a FullPath; the second is kept by position only.
    Private Shared Sub addKeyed(ByVal c As Collection, ByVal oItem As Object, ByVal sKey As String)
        If c.Contains(sKey) Then
            c.Add(oItem)
        Else
            c.Add(oItem, sKey)
        End If
    End Sub

    Private Sub rebuildCollections()
        cEAentities = New Collection
        cEAttribs = New Collection
        cEAdomains = New Collection
        cEAdomtypes = New Collection
        For Each n As TreeNode In treeview_elements.Nodes(0).Nodes
            register(n, Nothing)
        Next
    End Sub
#End Region

#Region "Metadata Processing"
    ''' <summary>
    ''' Adds one eainfo/detailed element as an entity node under ROOT. An empty detailed (as the
    ''' skeleton writes) is skipped.
    ''' </summary>
    Public Sub addImportedNodes(ByVal detailed As XmlNode)
        If detailed.SelectSingleNode("enttyp") Is Nothing AndAlso detailed.SelectSingleNode("attr") Is Nothing Then Exit Sub

        Dim ent As New EAdetailClass
        ent.EntityLabel = getText(detailed, "enttyp/enttypl")
        ent.EntityDef = getText(detailed, "enttyp/enttypd")
        ent.DefSource = getText(detailed, "enttyp/enttypds")
        Dim n As TreeNode = newNode("entity", ent)
        addImportedAttribs(detailed, n)
        treeview_elements.Nodes(0).Nodes.Add(n)
        register(n, Nothing)
    End Sub

    ''' <summary>
    ''' Adds a node for each attr child of xParent under nParent, with its domain values and their
    ''' nested attributes.
    ''' </summary>
    Private Sub addImportedAttribs(ByVal xParent As XmlNode, ByVal nParent As TreeNode)
        For Each x As XmlNode In xParent.SelectNodes("attr")
            Dim att As New AttribClass
            att.Label = getText(x, "attrlabl")
            att.Definition = getText(x, "attrdef")
            att.DefSource = getText(x, "attrdefs")
            For Each b As XmlNode In x.SelectNodes("begdatea")
                Dim sDate As String = b.InnerText.Trim
                Dim xEnd As XmlNode = b.SelectSingleNode("following-sibling::*[1][self::enddatea]")
                If xEnd IsNot Nothing Then sDate &= sPdelim & xEnd.InnerText.Trim
                att.ValueDates.Add(sDate)
            Next
            ' Kept within the range of the accuracy box in frmAttributes.
            att.Accuracy = Math.Max(-1000000D, Math.Min(1000000D, toDecimal(getText(x, "attrvai/attrva"))))
            att.AccExplain = getText(x, "attrvai/attrvae")
            att.MeasureFreq = getText(x, "attrmfrq")

            Dim n As TreeNode = newNode("attribute", att)
            nParent.Nodes.Add(n)

            For Each d As XmlNode In x.SelectNodes("attrdomv/*")
                Select Case d.Name
                    Case "edom"
                        Dim ed As New AttribDomain_Enum
                        ed.DomainValue = getText(d, "edomv")
                        ed.ValueDef = getText(d, "edomvd")
                        ed.DefSource = getText(d, "edomvds")
                        n.Nodes.Add(newNode("enum", ed))
                        addImportedAttribs(d, n.LastNode)
                    Case "rdom"
                        Dim rd As New AttribDomain_Range
                        rd.DomMinimum = getText(d, "rdommin")
                        rd.DomMaximum = getText(d, "rdommax")
                        rd.MeasureUnits = getText(d, "attrunit")
                        rd.Resolution = toDecimal(getText(d, "attrmres"))
                        n.Nodes.Add(newNode("range", rd))
                        addImportedAttribs(d, n.LastNode)
                    Case "codesetd"
                        n.Nodes.Add(newNode("codeset", getText(d, "codesetn") & sPdelim & getText(d, "codesets")))
                    Case "udom"
                        n.Nodes.Add(newNode("unrep", d.InnerText.Trim))
                End Select
            Next
        Next
    End Sub

    Private Shared Function getText(ByVal x As XmlNode, ByVal sPath As String) As String
        Dim xn As XmlNode = x.SelectSingleNode(sPath)
        If xn Is Nothing Then Return ""
        Return xn.InnerText.Trim
    End Function

    ' Text that is not a number reads as 0.
    Private Shared Function toDecimal(ByVal s As String) As Decimal
        Dim d As Decimal
        If Not Decimal.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then d = 0
        Return d
    End Function

    ''' <summary>
    ''' Rewrites eainfo/detailed, one per entity node, from the tree.
    ''' </summary>
    Public Sub editXMLFile()
        Dim ents As TreeNodeCollection = treeview_elements.Nodes(0).Nodes
        Dim ent As EAdetailClass

        editNode.Remove("/metadata/eainfo", "detailed")

        ' Last to first: each Add puts its element first, so they end up in tree order.
        For i As Integer = ents.Count - 1 To 0 Step -1
            ent = CType(ents(i).Tag, EAdetailClass)
            editNode.Add("/metadata/eainfo", "detailed", "detailed", _
                "<enttyp>" & el("enttypl", ent.EntityLabel) & el("enttypd", ent.EntityDef) & _
                el("enttypds", ent.DefSource) & "</enttyp>" & attribsXML(ents(i)))
        Next
    End Sub

    ''' <summary>
    ''' The attr elements of the attribute nodes under n, with their domains and nested attributes.
    ''' </summary>
    Private Function attribsXML(ByVal n As TreeNode) As String
        Dim s As String = ""
        Dim f() As String
        For Each a As TreeNode In n.Nodes
            Dim att As AttribClass = CType(a.Tag, AttribClass)
            s &= "<attr>" & el("attrlabl", att.Label) & el("attrdef", att.Definition) & el("attrdefs", att.DefSource)
            For Each d As TreeNode In a.Nodes
                s &= "<attrdomv>"
                Select Case d.Name
                    Case "enum"
                        Dim ed As AttribDomain_Enum = CType(d.Tag, AttribDomain_Enum)
                        s &= "<edom>" & el("edomv", ed.DomainValue) & el("edomvd", ed.ValueDef) & _
                            el("edomvds", ed.DefSource) & attribsXML(d) & "</edom>"
                    Case "range"
                        Dim rd As AttribDomain_Range = CType(d.Tag, AttribDomain_Range)
                        s &= "<rdom>" & el("rdommin", rd.DomMinimum) & el("rdommax", rd.DomMaximum)
                        If rd.MeasureUnits <> "" Then s &= el("attrunit", rd.MeasureUnits)
                        If rd.Resolution <> 0 Then s &= el("attrmres", rd.Resolution.ToString(CultureInfo.InvariantCulture))
                        s &= attribsXML(d) & "</rdom>"
                    Case "codeset"
                        f = Split(CStr(d.Tag), sPdelim)
                        s &= "<codesetd>" & el("codesetn", f(0)) & el("codesets", If(f.Length > 1, f(1), "")) & "</codesetd>"
                    Case "unrep"
                        s &= el("udom", CStr(d.Tag))
                End Select
                s &= "</attrdomv>"
            Next
            For Each sDate As String In att.ValueDates
                f = Split(sDate, sPdelim)
                s &= el("begdatea", f(0))
                If f.Length > 1 Then s &= el("enddatea", f(1))
            Next
            ' An accuracy of 0 with no explanation reads as unset.
            If att.Accuracy <> 0 OrElse att.AccExplain <> "" Then
                s &= "<attrvai>" & el("attrva", att.Accuracy.ToString(CultureInfo.InvariantCulture)) & el("attrvae", att.AccExplain) & "</attrvai>"
            End If
            If att.MeasureFreq <> "" Then s &= el("attrmfrq", att.MeasureFreq)
            s &= "</attr>"
        Next
        Return s
    End Function

    ' EditXML.Add parses the value as markup, so text is escaped.
    Private Shared Function el(ByVal sName As String, ByVal sValue As String) As String
        Return "<" & sName & ">" & SecurityElement.Escape(sValue) & "</" & sName & ">"
    End Function
#End Region

    ''' <summary>
    ''' Only records the selection: this also fires while initEA removes nodes, so it must not
    ''' write the document.
    ''' </summary>
    Private Sub treeview_elements_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeview_elements.AfterSelect
        selectedNode = e.Node
        setButtons()
    End Sub

    Private Sub setButtons()
        Dim n As TreeNode = treeview_elements.SelectedNode
        btnDelete.Enabled = (n IsNot Nothing AndAlso n.Parent IsNot Nothing)
        btnEdit.Enabled = btnDelete.Enabled
        ' Codeset and unrepresentable values hold no branches.
        btnLinks.Enabled = btnDelete.Enabled AndAlso n.Name <> "codeset" AndAlso n.Name <> "unrep"
    End Sub

    ''' <summary>
    ''' After a change in the tree: collections, positions and the document follow it.
    ''' </summary>
    Private Sub treeChanged()
        rebuildCollections()
        editXMLFile()
        setButtons()
    End Sub

    Private Sub addNode(ByVal oParent As TreeNode, ByVal n As TreeNode)
        oParent.Nodes.Add(n)
        treeChanged()
        treeview_elements.SelectedNode = n
    End Sub

    ' The nearest entity or enumerated/range node at or above n (Nothing if none).
    Private Shared Function attribParent(ByVal n As TreeNode) As TreeNode
        Do While n IsNot Nothing AndAlso n.Name <> "entity" AndAlso n.Name <> "enum" AndAlso n.Name <> "range"
            n = n.Parent
        Loop
        Return n
    End Function

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Dim d As New dialog_newEA()
        ' The choice is Shared and outlives the dialog, so closing it with no button is a cancel.
        dialog_newEA.selection = "cancel"
        d.ShowDialog()
        Select Case d.getSelection()
            Case "entity"
                Dim f As New frmEAdetail()
                f.ShowDialog()
                If f.getUpdated() Then addNode(selectedNode4Add, newNode("entity", f.getEntity()))
            Case "attribute"
                ' frmAttributes offers selectedNode as the parent.
                selectedNode = attribParent(treeview_elements.SelectedNode)
                Dim f As New frmAttributes()
                f.ShowDialog()
                selectedNode = treeview_elements.SelectedNode
                If f.getUpdated() Then addNode(selectedNode4Add, newNode("attribute", f.getAttrib()))
            Case "domainvalue"
                Dim n As TreeNode = treeview_elements.SelectedNode
                If n Is Nothing OrElse n.Name <> "attribute" Then
                    MessageBox.Show("Select the attribute the domain value belongs to", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim f As New frmDomainValue("", Nothing)
                f.ShowDialog()
                If f.getUpdated() Then addNode(n, newNode(f.getDomainType(), f.getDomainValue()))
        End Select
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim n As TreeNode = treeview_elements.SelectedNode
        If n Is Nothing OrElse n.Parent Is Nothing Then
            MessageBox.Show("No entity, attribute or domain value selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Select Case n.Name
            Case "entity"
                ' Edited in place; Cancel changes nothing.
                Dim f As New frmEAdetail(CType(n.Tag, EAdetailClass))
                f.ShowDialog()
                If Not f.getUpdated() Then Exit Sub
            Case "attribute"
                ' A copy is edited, since frmAttributes changes the dates it is given even on
                ' Cancel. The node keeps its place: the parent shown is matched by text only.
                Dim att As AttribClass = CType(n.Tag, AttribClass).Duplicate()
                att.ValueDates = New Specialized.StringCollection
                For Each sDate As String In CType(n.Tag, AttribClass).ValueDates
                    att.ValueDates.Add(sDate)
                Next
                selectedNode = n.Parent
                Dim f As New frmAttributes(att)
                f.ShowDialog()
                selectedNode = n
                If Not f.getUpdated() Then Exit Sub
                n.Tag = f.getAttrib()
            Case Else
                Dim f As New frmDomainValue(n.Name, n.Tag)
                f.ShowDialog()
                If Not f.getUpdated() Then Exit Sub
                n.Tag = f.getDomainValue()
        End Select
        n.Text = nodeText(n.Name, n.Tag)
        treeChanged()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim n As TreeNode = treeview_elements.SelectedNode
        ' ROOT stays.
        If n Is Nothing OrElse n.Parent Is Nothing Then
            MessageBox.Show("No entity, attribute or domain value selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The node goes with its branches; positions after it shift, so all is rebuilt.
        n.Remove()
        treeChanged()
    End Sub

    ''' <summary>
    ''' Lists what hangs under the selected entity, attribute, or enumerated/range value.
    ''' </summary>
    Private Sub btnLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLinks.Click
        Dim n As TreeNode = treeview_elements.SelectedNode
        If Not btnLinks.Enabled Then Exit Sub
        ' frmEAlinks takes the position of the node's object in its collection.
        Dim c As Collection = cEAdomains
        Dim sRoot As String = "domain"
        If n.Name = "entity" Then c = cEAentities : sRoot = "entity"
        If n.Name = "attribute" Then c = cEAttribs : sRoot = "attribute"
        Dim i As Integer = 1
        Do Until c(i) Is n.Tag
            i += 1
        Loop
        Dim f As New frmEAlinks(n.Text, i, sRoot)
        f.ShowDialog()
    End Sub

    Private Sub frmTabDetailedDescription_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
        editXMLFile()
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dlg_help = New dialog_help("DetailedDescription")
        dlg_help.ShowDialog()
    End Sub
End Class
