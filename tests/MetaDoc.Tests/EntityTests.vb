''' <summary>The Detailed Description tab, driven through its buttons and the dialogs they open.</summary>
Public Class EntityTests

    ' The tab, shown in the main window and emptied.
    Private Shared Function Tab() As frmTabDetailedDescription
        ' Every test gets back the shared frmMain.f51, so each test starts by clearing it through
        ' initEA.
        Dim f = UI.MainWindow()
        UI.CallPrivate(f, "initEA")
        UI.ShowTab(f, "frmTabDetailedDescription")
        Return frmMain.f51
    End Function

    ' Clicks New, picks choice in dialog_newEA and hands the dialog that follows to fill.
    Private Shared Function NewItem(ByVal choice As String, ByVal fill As Action(Of Form)) As List(Of String)
        ' The button is found as "button_" & choice, so choice must name a button on dialog_newEA,
        ' such as "entity", "attribute" or "domainvalue"; any other window gets False.
        Return UI.Answering(Sub() frmMain.f51.btnNew.PerformClick(), answer:=
            Function(w)
                If TypeOf w Is dialog_newEA Then
                    CType(w.Controls("button_" & choice), Button).PerformClick()
                ElseIf TypeOf w Is frmEAdetail OrElse TypeOf w Is frmAttributes OrElse TypeOf w Is frmDomainValue Then
                    fill(w)
                Else
                    Return False
                End If
                Return True
            End Function)
    End Function

    Private Shared Sub AddEntity(ByVal label As String)
        ' The returned list must be empty, so the entity dialog has to accept the label,
        ' definition and source.
        Assert.Empty(NewItem("entity",
            Sub(w)
                Dim d = CType(w, frmEAdetail)
                d.txtLabel.Text = label
                d.txtDef.Text = "Road segments"
                d.txtDefSource.Text = "Survey"
                d.btnOK.PerformClick()
            End Sub))
    End Sub

    ' The parent offered is the selected node's entity or enumerated/range value.
    Private Shared Sub AddAttribute(ByVal label As String)
        ' The label is used again in the definition, so each attribute has a different definition.
        Assert.Empty(NewItem("attribute",
            Sub(w)
                Dim d = CType(w, frmAttributes)
                d.txtLabel.Text = label
                d.txtDef.Text = label & " of the road"
                d.txtDefSource.Text = "Survey"
                d.btnOK.PerformClick()
            End Sub))
    End Sub

    ''' <summary>
    ''' Writes the tab into frmMain.xmlDoc and returns the first match under the detailed
    ''' description; a path with no match throws on .InnerText.
    ''' </summary>
    Private Shared Function Saved(ByVal xpath As String) As String
        frmMain.f51.editXMLFile()
        Return frmMain.xmlDoc.SelectSingleNode("/metadata/eainfo/detailed/" & xpath).InnerText
    End Function

    <Fact>
    Public Sub EntityAttributeAndDomainsReachTheSavedFile()
        Dim t = Tab()
        AddEntity("Roads")
        AddAttribute("Surface")
        Assert.Empty(NewItem("domainvalue",
            Sub(w)
                Dim d = CType(w, frmDomainValue)
                d.txtEnumValue.Text = "P"
                d.txtEnumDef.Text = "Paved & sealed"
                d.txtEnumSource.Text = "Survey"
                d.btnOK.PerformClick()
            End Sub))
        ' "Lanes" is added while the new enumerated value "P" is selected, so it nests under that
        ' value, as the later checks of edom/attr and MoreAttributes show.
        AddAttribute("Lanes")
        ' Nodes(0) is the root, then Roads, then Surface; selecting Surface again makes the range
        ' domain go under the attribute and not under "P".
        Dim surface = t.treeview_elements.Nodes(0).Nodes(0).Nodes(0)
        t.treeview_elements.SelectedNode = surface
        Assert.Empty(NewItem("domainvalue",
            Sub(w)
                Dim d = CType(w, frmDomainValue)
                ' The range option switches the dialog from the enumerated fields to min, max,
                ' units and resolution.
                d.rdoRange.Checked = True
                d.txtMin.Text = "0"
                d.txtMax.Text = "10"
                d.txtUnits.Text = "m"
                d.txtResolution.Text = "0.5"
                d.btnOK.PerformClick()
            End Sub))

        Assert.Equal("Roads", Saved("enttyp/enttypl"))
        Assert.Equal("Surface", Saved("attr/attrlabl"))
        ' The tab escapes its text, and the escaped "&" is written once.
        Assert.Equal("Paved & sealed", Saved("attr/attrdomv/edom/edomvd"))
        Assert.Equal("Lanes", Saved("attr/attrdomv/edom/attr/attrlabl"))
        Assert.Equal("10", Saved("attr/attrdomv/rdom/rdommax"))
        Assert.Equal("0.5", Saved("attr/attrdomv/rdom/attrmres"))
        ' Positions: Surface holds domains 1 and 2; the enumerated value holds attribute 2.
        Assert.Equal({1, 2}, CType(surface.Tag, AttribClass).DomainValues.Cast(Of Integer)())
        Assert.Equal({2}, CType(surface.Nodes(0).Tag, AttribDomain_Enum).MoreAttributes.Cast(Of Integer)())

        ' Attachments of the attribute: its two domain values.
        t.treeview_elements.SelectedNode = surface
        Dim listed As New List(Of String)
        ' The answer copies the list text of frmEAlinks and closes the window itself.
        UI.Answering(Sub() t.btnLinks.PerformClick(), answer:=
            Function(w)
                listed.AddRange(CType(w, frmEAlinks).lboxBranch.Items.Cast(Of String))
                w.Close()
                Return True
            End Function)
        ' Entries read "Enumerated: " plus the value, and "Range: min = … max = …" with two spaces
        ' between the bounds.
        Assert.Equal({"Enumerated: P", "Range: min = 0  max = 10"}, listed)
    End Sub

    <Fact>
    Public Sub EditingAnAttributeLabelChangesIt()
        Dim t = Tab()
        ' An entity whose label begins with the next one's is listed first among the parents.
        AddEntity("Roads 2")
        AddEntity("Roads")
        AddAttribute("Surface")
        ' The attribute just added is the selected node, so n is "Surface".
        Dim n = t.treeview_elements.SelectedNode
        Dim parent = ""
        UI.Answering(Sub() t.btnEdit.PerformClick(), answer:=
            Function(w)
                Dim d = CType(w, frmAttributes)
                ' The parent is read before the label changes, to check which of the two similar
                ' entity labels is offered.
                parent = d.combo_parentnode.Text
                d.txtLabel.Text = "Pavement"
                d.btnOK.PerformClick()
                Return True
            End Function)
        Assert.Equal("Roads", parent)
        Assert.Equal("Pavement", n.Text)
        ' cEAttribs is keyed by the node's FullPath; after the rename the new path maps to the
        ' same AttribClass held in Tag.
        Assert.Same(n.Tag, frmTabDetailedDescription.cEAttribs(n.FullPath))
        Assert.Equal("Pavement", Saved("attr/attrlabl"))
    End Sub

    <Fact>
    Public Sub AttributesRefusesAnAttributeWithoutEntity()
        Dim t = Tab()
        ' Under Mono the form is already visible while its Load shows the message.
        Dim shown = NewItem("attribute", Sub(w) w.Close())
        Assert.Contains(shown, Function(s) s.Contains("at least one ENITY"))
        ' The refusal leaves no attribute node and no cEAttribs entry, and the New button can
        ' still be selected.
        Assert.Equal(0, t.treeview_elements.Nodes(0).Nodes.Count)
        Assert.Equal(0, frmTabDetailedDescription.cEAttribs.Count)
        Assert.True(t.btnNew.CanSelect)
    End Sub
End Class
