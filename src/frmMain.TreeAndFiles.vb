' Builds the navigation tree from an XML outline, turns the selected branch into tabs that each
' host one entry form inside a panel, and runs the New, Open, Save, Save As, stylesheet and HTML
' export commands for an XML metadata record. The shared xmlDoc is the working record, and
' xmlHeader carries only the stylesheet instruction that applyStylesheet copies into it. Saving
' first asks the tab forms to write their fields through editXMLFile, then for a new path copies
' the working file named by strFileToSave. Opening loads the file into xmlInputDOM, resets
' everything through runFileInitialize, hands each top-level section to its open routine and has
' the forms write it straight back.
Option Strict Off
Option Explicit On 
Imports Microsoft.VisualBasic
Imports System.io
Imports System.Configuration.ConfigurationSettings
Imports System.Windows.Forms
Imports System.Drawing
Imports System.xml
Imports System.xml.xpath

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' One panel per tab form; adjustPanel puts the form in its panel and the panel in the tab page
    ''' whose key matches, so the panel carries the form into each newly built tab.
    ''' </summary>
    Private panel11 As System.Windows.Forms.Panel
    Private panel12 As System.Windows.Forms.Panel
    Private panel13 As System.Windows.Forms.Panel
    Private panel14 As System.Windows.Forms.Panel
    Private panel15 As System.Windows.Forms.Panel
    Private panel16 As System.Windows.Forms.Panel
    Private panel17 As System.Windows.Forms.Panel
    Private panel21 As System.Windows.Forms.Panel
    Private panel22 As System.Windows.Forms.Panel
    Private panel23 As System.Windows.Forms.Panel
    Private panel24 As System.Windows.Forms.Panel
    Private panel25 As System.Windows.Forms.Panel
    Private panel31 As System.Windows.Forms.Panel
    Private panel32 As System.Windows.Forms.Panel
    Private panel33 As System.Windows.Forms.Panel
    Private panel41 As System.Windows.Forms.Panel
    Private panel42 As System.Windows.Forms.Panel
    Private panel51 As System.Windows.Forms.Panel
    Private panel52 As System.Windows.Forms.Panel
    Private panel61 As System.Windows.Forms.Panel
    Private panel71 As System.Windows.Forms.Panel
    Private panel72 As System.Windows.Forms.Panel
    Private panel73 As System.Windows.Forms.Panel

#End Region

#Region "public declarations"
    ''' <summary>
    ''' Path of the working file that runFileSave copies from; runFileInitialize sets it to
    ''' temp.xml, and a save or open points it at the user's file.
    ''' </summary>
    Public Shared strFileToSave As String
    Public Shared strCurHref As String

    ''' <summary>
    ''' Holds only a stylesheet instruction above an empty metadata element; applyStylesheet copies
    ''' that instruction into xmlDoc, so a header rebuilt here changes what the next save writes.
    ''' </summary>
    Public Shared xmlHeader As xmlDocument
    ''' <summary>
    ''' The working metadata record; runFileInitialize loads it with the empty section skeleton and
    ''' saves it as temp.xml.
    ''' </summary>
    Public Shared xmlDoc As xmlDocument
    'Identification Information tabs
    'Data Quality tabs
    'Spatial Data Organization IM 
    'Spatial Reference Information
    'Entity and AttributeInformation
    'Distribution Information
    'Metadata Reference

#End Region
#Region "treeview settings"

    ''' <summary>
    ''' Walks the XML outline depth first, adding one tree node per child element under parent_nodes
    ''' and recursing into it, so the tree keeps the outline's nesting.
    ''' </summary>
    Private Sub AddTreeViewChildNodes(ByVal parent_nodes As TreeNodeCollection, _
                                                                  ByVal xml_node As XmlNode)
        ' Add the node's children.
        For Each child_node As XmlNode In xml_node.ChildNodes
            ' The key attribute becomes the node's Name, which FillTabs, adjustPanel and showPanel
            ' later match as the tab key; the name attribute is the text shown. Both are read from
            ' every child element.
            Dim new_node As TreeNode = parent_nodes.Add(child_node.Attributes("key").Value, child_node.Attributes("name").Value)
            'Set node's type
            Try
                ' A child without a type attribute makes Attributes("type") Nothing, so reading
                ' Value throws and the empty Catch leaves the node with the tree's default image.
                Dim nodeType As String
                nodeType = child_node.Attributes("type").Value
                ' Image list positions: INF 0, MAN 1, MIA 2, OPT 3, CAT 4; any other type sets no
                ' image. Index 4 is also what AfterExpand applies, and AfterCollapse uses 5.
                Select Case nodeType
                    Case "MAN"
                        new_node.ImageIndex = 1
                        new_node.SelectedImageIndex = 1
                    Case "MIA"
                        new_node.ImageIndex = 2
                        new_node.SelectedImageIndex = 2
                    Case "OPT"
                        new_node.ImageIndex = 3
                        new_node.SelectedImageIndex = 3
                    Case "INF"
                        new_node.ImageIndex = 0
                        new_node.SelectedImageIndex = 0
                    Case "CAT"
                        new_node.ImageIndex = 4
                        new_node.SelectedImageIndex = 4
                End Select
            Catch
            End Try


            ' Recurse.
            AddTreeViewChildNodes(new_node.Nodes, child_node)
            'this will expand the visible nodes
            If (new_node.Nodes.Count = 0) Then
                ' EnsureVisible expands every ancestor of a leaf, so after the walk each branch
                ' holding a leaf is open.
                new_node.EnsureVisible()

            End If
        Next child_node
    End Sub

    ''' <summary>
    ''' Picks the tab set from the tree: a node with children shows its children as tabs and its
    ''' first child's form; a leaf shows itself and its siblings as tabs and selects its own tab.
    ''' </summary>
    Private Sub form_Treeview_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles form_Treeview.AfterSelect

        ' The tab shown until now is left, written as leaving it writes it.
        raiseTabFocus(form_TabControl.SelectedTab, "OnLeave")
        'when on a parent node, refreshes the nodes
        'when on a child node, finds its parent node and displays the list of siblings, and specifies the appropriate tab of the parent

        If form_Treeview.SelectedNode.Nodes.Count <> 0 Then
            'get the child nodes of the selected node
            FillTabs(form_Treeview.SelectedNode.Nodes)
            ' The first child's Name is the first tab's key, so its form is the one shown.
            showPanel(form_Treeview.SelectedNode.Nodes(0).Name) 'show first tab
        Else


            If form_Treeview.SelectedNode.Parent.Nodes.Count <> 0 Then
                FillTabs(form_Treeview.SelectedNode.Parent.Nodes)
                ' myIndex counts steps back from the selected leaf through leaf siblings; the walk
                ' stops at a sibling that has children, or at the first sibling, where PrevNode is
                ' Nothing and the NullReferenceException ends the loop.
                Dim myIndex As Integer = 0
                'preset to first node
                Dim objNode As New TreeNode
                objNode = form_Treeview.SelectedNode
                Try
                    ' Example: selecting the third of three leaves steps to the second (index 1),
                    ' then the first (index 2); PrevNode of the first is Nothing, so myIndex stays
                    ' 2 and the third tab is selected.
                    Do Until objNode.PrevNode.Nodes.Count > 0
                        myIndex += 1
                        objNode = objNode.PrevNode
                    Loop
                Catch ex As Exception
                End Try
                ' When this changes the index, SelectedIndexChanged also runs showPanel for the
                ' new tab; the next line shows the selected node's form in any case.
                form_TabControl.SelectedIndex = myIndex
                showPanel(form_Treeview.SelectedNode.Name)

            End If
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the tab pages from a node collection, one page per node keyed by its Name, moving
    ''' each matching form into the new page through its panel and copying the node's image to the
    ''' tab.
    ''' </summary>
    Private Sub FillTabs(ByVal nodes As TreeNodeCollection)
        'clear the existing tabs from the control
        form_TabControl.TabPages.Clear()
        Dim myTabPage As New TabPage

        For Each objChildNode As TreeNode In nodes
            ' TabPages.Add(key, text) makes the node's Name the lookup key that adjustPanel and
            ' the ImageIndex line below use.
            form_TabControl.TabPages.Add(objChildNode.Name, objChildNode.Text)
            'hide the forms
            hideTabForms()
            Try
                'assign forms to panels 
                adjustPanel(objChildNode.Name)
                form_TabControl.TabPages(objChildNode.Name).ImageIndex = objChildNode.ImageIndex
            Catch ex As Exception
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Hides each of the 23 tab forms, whatever tab set is current.
    ''' </summary>
    Private Sub hideTabForms()
        f11.Hide()
        f12.Hide()
        f13.Hide()
        f14.Hide()
        f15.Hide()
        f16.Hide()
        f17.Hide()
        f21.Hide()
        f22.Hide()
        f23.Hide()
        f24.Hide()
        f25.Hide()
        f31.Hide()
        f32.Hide()
        f33.Hide()
        f41.Hide()
        f42.Hide()
        f51.Hide()
        f52.Hide()
        f61.Hide()
        f71.Hide()
        f72.Hide()
        f73.Hide()

    End Sub

    ''' <summary>
    ''' Adding a control that already has a parent moves it, so each call detaches the form and
    ''' panel from the page they sat in before Clear and reattaches them to the freshly created
    ''' page. A name not listed leaves the page empty.
    ''' </summary>
    Private Sub adjustPanel(ByVal tabName As String)

        Select Case tabName
            Case "frmTabBasicInfo"
                panel11.Controls.Add(f11)
                form_TabControl.TabPages(tabName).Controls.Add(panel11)
            Case "frmTabSpatialDomain"
                panel12.Controls.Add(f12)
                form_TabControl.TabPages(tabName).Controls.Add(panel12)
            Case "frmTabKeywords"
                panel13.Controls.Add(f13)
                form_TabControl.TabPages(tabName).Controls.Add(panel13)
            Case "frmTabTaxonomy"
                panel14.Controls.Add(f14)
                form_TabControl.TabPages(tabName).Controls.Add(panel14)
            Case "frmTabAccess"
                panel15.Controls.Add(f15)
                form_TabControl.TabPages(tabName).Controls.Add(panel15)
            Case "frmTabAnalyticalTools"
                panel16.Controls.Add(f16)
                form_TabControl.TabPages(tabName).Controls.Add(panel16)
            Case "frmTabMiscellaneous"
                panel17.Controls.Add(f17)
                form_TabControl.TabPages(tabName).Controls.Add(panel17)

            Case "frmTabAttributeAccuracy"
                panel21.Controls.Add(f21)
                form_TabControl.TabPages(tabName).Controls.Add(panel21)

            Case "frmTabConsistencyCompleteness"
                panel22.Controls.Add(f22)
                form_TabControl.TabPages(tabName).Controls.Add(panel22)
            Case "frmTabPositionalAccuracy"
                panel23.Controls.Add(f23)
                form_TabControl.TabPages(tabName).Controls.Add(panel23)
            Case "frmTabLineage"
                panel24.Controls.Add(f24)
                form_TabControl.TabPages(tabName).Controls.Add(panel24)
            Case "frmTabCloudCover"
                panel25.Controls.Add(f25)
                form_TabControl.TabPages(tabName).Controls.Add(panel25)

            Case "frmTabReferenceMethod"
                panel31.Controls.Add(f31)
                form_TabControl.TabPages(tabName).Controls.Add(panel31)

            Case "frmTabVectorInformation"
                panel32.Controls.Add(f32)
                form_TabControl.TabPages(tabName).Controls.Add(panel32)

            Case "frmTabRasterInformation"
                panel33.Controls.Add(f33)
                form_TabControl.TabPages(tabName).Controls.Add(panel33)

            Case "frmTabHorizontalCoordinate"
                panel41.Controls.Add(f41)
                form_TabControl.TabPages(tabName).Controls.Add(panel41)
            Case "frmTabVerticalCoordinate"
                panel42.Controls.Add(f42)
                form_TabControl.TabPages(tabName).Controls.Add(panel42)

            Case "frmTabDetailedDescription"
                panel51.Controls.Add(f51)
                form_TabControl.TabPages(tabName).Controls.Add(panel51)

            Case "frmTabOverviewDescription"
                panel52.Controls.Add(f52)
                form_TabControl.TabPages(tabName).Controls.Add(panel52)

            Case "frmTabDistributors"
                panel61.Controls.Add(f61)
                form_TabControl.TabPages(tabName).Controls.Add(panel61)

            Case "frmTabMetadataInformation"
                panel71.Controls.Add(f71)
                form_TabControl.TabPages(tabName).Controls.Add(panel71)

            Case "frmTabExtensions"
                panel72.Controls.Add(f72)
                form_TabControl.TabPages(tabName).Controls.Add(panel72)

            Case "frmTabConstraintsSecurity"
                panel73.Controls.Add(f73)
                form_TabControl.TabPages(tabName).Controls.Add(panel73)
        End Select


    End Sub
    ''' <summary>
    ''' Shows only the form for tabName; the others stay as hideTabForms left them. The page is then
    ''' raised with OnEnter, the counterpart of the OnLeave calls made when a tab is left.
    ''' </summary>
    Private Sub showPanel(ByVal tabName As String)

        Select Case tabName
            Case "frmTabBasicInfo"
                f11.Show()

            Case "frmTabSpatialDomain"
                f12.Show()

            Case "frmTabKeywords"
                f13.Show()

            Case "frmTabTaxonomy"
                f14.Show()

            Case "frmTabAccess"
                f15.Show()

            Case "frmTabAnalyticalTools"
                f16.Show()
            Case "frmTabMiscellaneous"
                f17.Show()

            Case "frmTabAttributeAccuracy"
                f21.Show()

            Case "frmTabConsistencyCompleteness"
                f22.Show()

            Case "frmTabPositionalAccuracy"
                f23.Show()

            Case "frmTabLineage"
                f24.Show()
            Case "frmTabCloudCover"
                f25.Show()

            Case "frmTabReferenceMethod"
                f31.Show()

            Case "frmTabVectorInformation"
                f32.Show()

            Case "frmTabRasterInformation"
                f33.Show()

            Case "frmTabHorizontalCoordinate"
                f41.Show()

            Case "frmTabVerticalCoordinate"
                f42.Show()

            Case "frmTabDetailedDescription"
                f51.Show()

            Case "frmTabOverviewDescription"
                f52.Show()

            Case "frmTabDistributors"
                f61.Show()

            Case "frmTabMetadataInformation"
                f71.Show()

            Case "frmTabExtensions"
                f72.Show()

            Case "frmTabConstraintsSecurity"
                f73.Show()

        End Select
        raiseTabFocus(form_TabControl.TabPages(tabName), "OnEnter")


    End Sub


    ''' <summary>
    ''' Image 5 marks a collapsed branch and AfterExpand sets 4, replacing the type image chosen
    ''' from the outline's type attribute.
    ''' </summary>
    Private Sub form_Treeview_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles form_Treeview.AfterCollapse
        'when the node is collapsed, change the images
        e.Node.SelectedImageIndex = 5
        e.Node.ImageIndex = 5
    End Sub

    Private Sub form_Treeview_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles form_Treeview.AfterExpand
        e.Node.SelectedImageIndex = 4
        e.Node.ImageIndex = 4

    End Sub


    ''' <summary>
    ''' SelectedTab is Nothing while no tab is selected, as while the pages are cleared, and the Try
    ''' absorbs the resulting exception.
    ''' </summary>
    Private Sub form_TabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles form_TabControl.SelectedIndexChanged
        Try
            showPanel(form_TabControl.SelectedTab.Name)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A tab left for another tab is written; a form hidden as the tabs are rebuilt is not.
    ''' </summary>
    Private Sub form_TabControl_Deselecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles form_TabControl.Deselecting
        raiseTabFocus(e.TabPage, "OnLeave")
    End Sub

#End Region
#Region "File menu"

    ''' <summary>
    ''' Resets the record state: both flags off, strFileToSave back to temp.xml, fresh empty
    ''' documents, then a skeleton record saved to temp.xml with the default stylesheet.
    ''' isClearForms decides whether InitialDOM runs first.
    ''' </summary>
    Private Sub runFileInitialize(ByVal isClearForms As Boolean)
        'sets File status to unopened and unsaved
        isFileModified = False
        isFileNamed = False
        ' A relative name, so temp.xml is resolved against the current working directory.
        strFileToSave = "temp.xml"
        Me.Text = "Metavist 2 — unsaved metadata"
        'for storing the stylesheet link
        xmlHeader = New xmlDocument
        'stores metadata
        xmlDoc = New xmlDocument


        If isClearForms = True Then 'fill data entry boxes with emptystring right now
            InitialDOM()
        End If

        'start with the classic style
        strCurHref = "'file:///" & Application.StartupPath & "\NBII_classic.xsl'"
        'create an xml document with empty metadadata nodes
        Dim strHeader As String
        strHeader = "<?xml version='1.0'?>" & vbCrLf & strStylesheet1 & strCurHref & strStylesheet2 & vbCrLf & "<metadata>" & createEmptyXMLNodes() & "</metadata>"
        xmlDoc.LoadXml(strHeader)
        'save the document
        xmlDoc.Save(strFileToSave)

    End Sub
    ''' <summary>
    ''' Returns the inner markup of the metadata root: idinfo, dataqual, spdoinfo, spref, eainfo,
    ''' distinfo and metainfo in that order, each with empty child elements. distinfo is empty and
    ''' metainfo has no mettc, which runEditXMLFiles adds each time it runs.
    ''' </summary>
    Private Function createEmptyXMLNodes() As String
        Dim metData As String
        'identification information
        metData = "<idinfo>"
        metData &= "<citation><citeinfo><origin></origin><pubdate></pubdate><title></title><edition></edition><geoform></geoform><serinfo><sername></sername><issue></issue></serinfo><pubinfo><pubplace></pubplace><publish></publish></pubinfo><onlink></onlink></citeinfo></citation>"
        metData &= "<descript><abstract></abstract><purpose></purpose><supplinf></supplinf></descript>"
        metData &= "<timeperd><timeinfo></timeinfo><current></current></timeperd>"
        metData &= "<status><progress></progress><update></update></status>"
        metData &= "<spdom><descgeog></descgeog><bounding><westbc></westbc><eastbc></eastbc><northbc></northbc><southbc></southbc></bounding></spdom>"
        metData &= "<keywords></keywords>"
        metData &= "<taxonomy><taxonsys><taxonpro></taxonpro><taxoncom></taxoncom></taxonsys><taxongen></taxongen></taxonomy>"
        metData &= "<accconst></accconst>"
        metData &= "<useconst></useconst>"
        metData &= "<secinfo><secsys></secsys><secclass></secclass><sechandl></sechandl></secinfo>"
        metData &= "<datacred></datacred>"
        metData &= "<native></native>"
        metData &= "</idinfo>"
        ' data quality
        metData &= "<dataqual>"
        metData &= "<attracc><attraccr></attraccr></attracc>"
        metData &= "<logic></logic>"
        metData &= "<complete></complete>"
        metData &= "<posacc><horizpa><horizpar></horizpar></horizpa><vertacc><vertaccr></vertaccr></vertacc></posacc>"
        ' The lineage skeleton holds exactly one srcinfo and one procstep.
        metData &= "<lineage><srcinfo><srccite><citeinfo><origin></origin><pubdate></pubdate><title></title><geoform></geoform><othercit></othercit></citeinfo></srccite><typesrc></typesrc><srctime></srctime><srccitea></srccitea><srccontr></srccontr></srcinfo><procstep><procdesc></procdesc><procdate></procdate></procstep></lineage>"
        metData &= "<cloud></cloud>"
        metData &= "</dataqual>"
        'Spatial Data Organization Information
        metData &= "<spdoinfo>"
        metData &= "<indspref></indspref>"
        metData &= "<direct></direct>"
        metData &= "</spdoinfo>"
        'Spatial Reference Information
        metData &= "<spref>"
        metData &= "<horizsys><geodetic><horizdn></horizdn><ellips></ellips><semiaxis></semiaxis><denflat></denflat></geodetic></horizsys>"
        metData &= "<vertdef><altsys><altdatum></altdatum><altunits></altunits><altenc></altenc></altsys>"
        metData &= "<depthsys><depthdn></depthdn><depthdu></depthdu><depthem></depthem></depthsys></vertdef>"
        metData &= "</spref>"
        'Entity and attribute information
        metData &= "<eainfo>"
        metData &= "<detailed></detailed>"
        metData &= "</eainfo>"
        'Distribution Information 
        metData &= "<distinfo>"
        metData &= "</distinfo>"
        'Metadata Reference Information
        metData &= "<metainfo>"
        metData &= "<metd></metd><metrd></metrd><metfrd></metfrd>"
        metData &= "<metc><cntinfo><cntperp></cntperp><cntvoice></cntvoice><cntfax></cntfax><cntemail></cntemail></cntinfo></metc>"
        metData &= "<metstdn></metstdn><metstdv></metstdv>"
        metData &= "<metac></metac><metuc></metuc>"
        metData &= "<metsi><metscs></metscs><metsc></metsc><metshd></metshd></metsi>"
        metData &= "</metainfo>"
        Return metData


    End Function

    ''' <summary>
    ''' Starts a new record only when runFileClose returns 1, so Cancel on the save prompt keeps the
    ''' current record and its forms.
    ''' </summary>
    Private Sub runFileNew()
        Dim myConfirm As Integer
        'confirmation about changes
        myConfirm = runFileClose()
        If myConfirm = 1 Then
            runFileInitialize(True)
        End If
    End Sub
    ''' <summary>
    ''' Returns 1 to go on or 0 when the user cancels; the caller decides what going on means.
    ''' </summary>
    Private Function runFileClose() As Integer
        Dim myConfirm As Integer
        ' The toolbar and the menus take no focus, and a list's dialog may leave it elsewhere: the
        ' shown tab is written first.
        raiseTabFocus(form_TabControl.SelectedTab, "OnLeave")
        ' confirmation prompts only when isFileModified is True.
        myConfirm = confirmation()
        If myConfirm = 1 Then Return 1
        Return 0

    End Function
    ''' <summary>
    ''' 1 means proceed and 0 means stop: no changes, Yes after runSave, or No each give 1; Cancel
    ''' gives 0.
    ''' </summary>
    Private Function confirmation() As Integer
        'if there are changes that have been made, then ask the user if the changes should be saved, else continue
        Dim UserResponse As MsgBoxResult

        If isFileModified = True Then
            UserResponse = MsgBox("The metadata set has been changed." & vbCrLf & "Do you want to save the changes before closing?", MsgBoxStyle.YesNoCancel, "Metavist2")
        Else
            Return 1
        End If

        Select Case UserResponse
            Case MsgBoxResult.Yes
                'save the document
                runSave()
                Return 1
            Case MsgBoxResult.Cancel
                Return 0
            Case MsgBoxResult.No
                Return 1
        End Select
    End Function
    ''' <summary>
    ''' Saves to the file already named, or asks for a name first; closing the dialog without OK
    ''' leaves both flags as they were.
    ''' </summary>
    Private Sub runSave()
        ' if the file is named and the user wants to save, save to the name of the file being saved
        ' if it isn't named, save to a new file and name the file
        If isFileNamed = False Then
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            isFileNamed = True
            runFileSave(SaveFileDialog1.FileName)
        Else
            ' An empty name makes runFileSave save in place at strFileToSave.
            runFileSave("")
        End If
        isFileModified = False
    End Sub
    ''' <summary>
    ''' Always asks for a new path; isFileNamed is set before runFileSave so the title bar shows the
    ''' new name.
    ''' </summary>
    Private Sub runSaveAs()
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        isFileNamed = True

        If SaveFileDialog1.FileName <> "" Then
            runFileSave(SaveFileDialog1.FileName)
        End If
        isFileModified = False
    End Sub
    ''' <summary>
    ''' All tab forms write their fields through editXMLFile first, so the copy below holds the
    ''' latest edits and the current stylesheet instruction. An empty strFileRef, or the file
    ''' already worked on, saves in place. Otherwise the working file is copied, overwriting any
    ''' existing file, and strFileToSave then points at the new file for later saves.
    ''' </summary>
    Private Sub runFileSave(ByVal strFileRef As String)
        ' applyStylesheet runs first, so the stylesheet instruction is in xmlDoc before the forms
        ' write the file.
        applyStylesheet()
        runEditXMLFiles()

        If strFileRef <> "" Then
            ' Copying a file onto itself fails, so the full paths are compared first; the True
            ' argument overwrites an existing target.
            If Path.GetFullPath(strFileRef) <> Path.GetFullPath(strFileToSave) Then My.Computer.FileSystem.CopyFile(strFileToSave, strFileRef, True)
            strFileToSave = strFileRef
        End If

        If isFileNamed = True Then
            Dim strFileSelected As String = ""
            Dim myIndex As Integer = 0
            Dim strArray() As String
            ' The title keeps the text after the last backslash: C:\data\rec.xml gives rec.xml.
            strArray = Split(strFileToSave, "\")
            myIndex = strArray.GetUpperBound(0)
            strFileSelected = strArray(myIndex)
            Me.Text = "Metavist 2 — " & strFileSelected
        End If

        isFileModified = False
    End Sub

    ''' <summary>
    ''' Asks each listed tab form to write its fields, then records the time convention in metainfo.
    ''' </summary>
    Private Sub runEditXMLFiles()

        f11.editXMLFile()
        f12.editXMLFile()
        f13.editXMLFile()
        f14.editXMLFile()
        f15.editXMLFile()
        f16.editXMLFile()
        f17.editXMLFile()
        f21.editXMLFile()
        f22.editXMLFile()
        f23.editXMLFile()
        f24.editXMLFile()
        f25.editXMLFile()
        f31.editXMLFile()
        f32.editXMLFile()
        f33.editXMLFile()
        f41.editXMLFile()
        f42.editXMLFile()
        f51.editXMLFile()
        f52.editXMLFile()
        f61.editXMLFile()
        f71.editXMLFile()
        f73.editXMLFile()

        ' The record's time convention, which runFileOpen reads back from mettc.
        Dim editNode As New EditXML
        editNode.Remove("/metadata/metainfo", "mettc")
        ' intTimeStyle indexes a zero-based array through the minus one, so it must be 1, 2 or 3:
        ' 1 writes local time, 2 the differential form, 3 universal time. runFileOpen maps these
        ' texts back through localTime, differTime and univTime.
        editNode.Add("/metadata/metainfo", "/metstdv", "mettc", New String() {"local time", "local time with time differential factor", "universal time"}(intTimeStyle - 1))

    End Sub
    ''' <summary>
    ''' Loads the chosen file before the save prompt, so a file that is not well-formed XML is
    ''' reported and the current record stays as it was. Then the record is reset, the stylesheet
    ''' and time convention are read, the sections go to the forms and the forms write them back.
    ''' </summary>
    Private Sub runFileOpen()
        ' The file dialog does not give the focus back at once: the shown tab is written before
        ' the dialog shows.
        raiseTabFocus(form_TabControl.SelectedTab, "OnLeave")
        xmlInputDOM = New xmlDocument
        'read the file
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' XmlDocument.Load throws on malformed XML or an unreadable file; the message
                ' shows the exception's text.
                xmlInputDOM.Load(OpenFileDialog1.FileName)
            Catch ex As System.Exception
                MessageBox.Show(ex.Message, "Error loading XML from specified file", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' Cancel on the save prompt abandons the open, and the loaded xmlInputDOM goes unused.
            If runFileClose() = 0 Then Exit Sub
            runFileInitialize(True)

            ' This must follow runFileInitialize, which resets strFileToSave to "temp.xml".
            strFileToSave = OpenFileDialog1.FileName

            Dim strFileSelected As String = ""
            Dim myIndex As Integer = 0
            Dim strArray() As String
            ' Same title rule as in runFileSave.
            strArray = Split(strFileToSave, "\")
            myIndex = strArray.GetUpperBound(0)
            strFileSelected = strArray(myIndex)
            Me.Text = "Metavist 2 — " & strFileSelected

            Dim i As Integer = 0
            Dim length As Integer = 0
            Dim xmlNodeList As XmlNodeList
            Dim xmlNode As XmlNode
            Dim myIndex1 As Integer = 0
            Dim myIndex2 As Integer = 0
            Dim strStyleSheetDescription As String = ""
            Dim strQuote As String = ""


            ' Only instructions at document level are found; with more than one, the last is used.
            xmlNodeList = xmlInputDOM.SelectNodes("/processing-instruction('xml-stylesheet')")
            length = xmlNodeList.Count

            If length > 0 Then
                xmlNode = xmlNodeList.Item(length - 1)
                strStyleSheetDescription = xmlNode.Value
                ' Finds the href value: in type="text/xsl" href='my.xsl' the text after the = is
                ' 'my.xsl', whose first character gives the quote to match.
                myIndex1 = strStyleSheetDescription.IndexOf("href")
                myIndex2 = strStyleSheetDescription.IndexOf("=", myIndex1)

                strStyleSheetDescription = strStyleSheetDescription.Substring(myIndex2 + 1)
                strStyleSheetDescription = strStyleSheetDescription.TrimStart()
                strQuote = strStyleSheetDescription.Substring(0, 1)
                ' For 'my.xsl' the closing quote is at index 7, so the length becomes 8 and
                ' strCurHref is 'my.xsl' with both quotes; without a closing quote strCurHref
                ' keeps runFileInitialize's default and xmlHeader stays empty.
                myIndex2 = strStyleSheetDescription.IndexOf(strQuote, 1)
                ' if the document begins with a processing instruction, then parse it to get the 
                ' stylesheet location (href value) and message 
                ' otherwise default to 'NBII_classic.xsl'

                ' must be something wrong with the document if there are 2 processing instrucions

                If myIndex2 > 0 Then
                    myIndex2 = myIndex2 + 1


                    strCurHref = strStyleSheetDescription.Substring(0, myIndex2)
                    InitialDOM()
                    Dim strHeader As String
                    strHeader = "<?xml version='1.0'?>" & vbCrLf & strStylesheet1 & strCurHref & strStylesheet2 & vbCrLf & "<metadata>" & vbCrLf & "</metadata>"
                    xmlHeader.LoadXml(strHeader)
                End If

            Else
                strCurHref = "'NBII_classic.xsl'"
                Dim strHeader As String
                strHeader = "<?xml version='1.0'?>" & vbCrLf & _
                      strStylesheet1 & strCurHref & strStylesheet2 & vbCrLf & _
                      "<metadata>" & vbCrLf & _
                      "</metadata>"
                xmlHeader.LoadXml(strHeader)
            End If
            'check time convention
            Dim warning As String = ""
            ' Only the first mettc counts; with none the time convention stays as it was.
            xmlNodeList = xmlInputDOM.SelectNodes("/metadata/metainfo/mettc")
            length = xmlNodeList.Count
            If length <> 0 Then
                xmlNode = xmlNodeList.Item(0)
                strStyleSheetDescription = xmlNode.InnerText
                Select Case strStyleSheetDescription
                    Case "local time"
                        localTime()
                    Case "local time with time differential factor"
                        differTime()
                    Case "universal time"
                        univTime()
                    ' Any other text calls none of the three setters; a warning is shown and
                    ' loading continues.
                    Case Else
                        warning = "File's value of " & strStyleSheetDescription & "not valid member of domain." & vbCrLf
                        warning &= "local time will be the format until you change the setting under Options"
                        MessageBox.Show(warning, "Time Convention Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Select
            End If


            ' openNBII reads from xmlInputDOM, so it needs the load above and must run after
            ' runFileInitialize has reset the forms.
            openNBII()
            ' Every tab is written into the working document at once, kept in temp.xml until an
            ' edit or Save writes the whole document to the opened file.
            strFileToSave = "temp.xml"
            applyStylesheet()
            runEditXMLFiles()
            strFileToSave = OpenFileDialog1.FileName
            ' isFileNamed lets the next Save write in place without asking for a name.
            isFileNamed = True
            isFileModified = False
            ' The tab still shown now holds the opened record, and is entered again.
            raiseTabFocus(form_TabControl.SelectedTab, "OnEnter")

        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a stylesheet in frmXMLchangeStyle and rebuilds xmlHeader from it; xmlDoc
    ''' changes only when applyStylesheet next runs.
    ''' </summary>
    Private Sub runXMLstyle()
        Dim strXMLstyle As String
        Dim strNewStylesheet As String
        Dim strStylesheetPrefix As String
        strXMLstyle = ""
        strStylesheetPrefix = "'file:///"
        strNewStylesheet = ""

        Dim myForm As New frmXMLchangeStyle(strCurHref)
        myForm.ShowDialog()
        ' The result is read from a Shared field of frmXMLchangeStyle, not from the myForm
        ' instance, once the dialog has closed.
        strCurHref = frmXMLchangeStyle.strNewHref

        ' An empty href gives a header with no instruction, so the next applyStylesheet removes
        ' the stylesheet from the record.
        If Len(strCurHref) > 0 Then
            ' the style sheet is specified in the "href" variable
            ' handle the URL if there is one
            If strCurHref.StartsWith("'http://") Or strCurHref.StartsWith("'https://") Or strCurHref.StartsWith("'file:///") Then
                strNewStylesheet = strCurHref
            Else
                MessageBox.Show("modifying stylesheet path", "output", MessageBoxButtons.OK)
                strNewStylesheet = strCurHref.Remove(0, 1)
                strNewStylesheet = strStylesheetPrefix & strNewStylesheet
            End If
            strXMLstyle = "<?xml version='1.0'?>" & vbCrLf & _
                strStylesheet1 & strNewStylesheet & strStylesheet2 & vbCrLf & _
                "<metadata>" & vbCrLf & _
                 "</metadata>"
        Else
            strXMLstyle = "<?xml version='1.0'?>" & vbCrLf & _
                 "<metadata>" & vbCrLf & _
                  "</metadata>"

        End If
        xmlHeader.LoadXml(strXMLstyle)
    End Sub

    ''' <summary>
    ''' Puts the stylesheet instruction of xmlHeader into the working document, or none with the
    ''' all-xml save setting (iSaveType 2). A new record has no header yet and keeps the
    ''' stylesheet it was made with.
    ''' </summary>
    Private Sub applyStylesheet()
        ' The old instruction is removed before the new one goes in.
        Dim xOld As XmlNode = xmlDoc.SelectSingleNode("/processing-instruction('xml-stylesheet')")
        Dim xNew As XmlNode
        ' Built from strCurHref when xmlHeader is still empty after runFileInitialize.
        If xmlHeader.DocumentElement Is Nothing Then xmlHeader.LoadXml(strStylesheet1 & strCurHref & strStylesheet2 & "<metadata/>")
        xNew = xmlHeader.SelectSingleNode("/processing-instruction('xml-stylesheet')")
        If xOld IsNot Nothing Then xmlDoc.RemoveChild(xOld)
        ' ImportNode makes a copy owned by xmlDoc, and inserting before the root element places
        ' the instruction in the prolog.
        If xNew IsNot Nothing And iSaveType <> 2 Then xmlDoc.InsertBefore(xmlDoc.ImportNode(xNew, True), xmlDoc.DocumentElement)
    End Sub

    ''' <summary>
    ''' Writes all tabs into the working document and saves it as HTML through the current
    ''' stylesheet, or through NBII_classic.xsl beside the program when the record names none or
    ''' it can't be read.
    ''' </summary>
    Private Sub runExportHTML()
        Dim xslt As New Xsl.XslCompiledTransform
        ' The forms are written before the dialog, so this happens even when the export is
        ' cancelled.
        runEditXMLFiles()
        If SaveHTMLDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            xslt.Load(strCurHref.Trim("'"c, ControlChars.Quote).Replace("file:///", ""))
        Catch ex As Exception
            ' Any load failure, such as a missing or invalid stylesheet, falls back to
            ' NBII_classic.xsl in the startup folder.
            xslt.Load(Path.Combine(Application.StartupPath, "NBII_classic.xsl"))
        End Try
        ' The writer takes the stylesheet's own output settings, and Using closes the file when
        ' the transform ends.
        Using oWriter As XmlWriter = XmlWriter.Create(SaveHTMLDialog.FileName, xslt.OutputSettings)
            xslt.Transform(xmlDoc, oWriter)
        End Using
    End Sub
    ''' <summary>
    ''' Hands each top-level section of xmlInputDOM to its open routine as a standalone document
    ''' whose root is that section. Only the first idinfo, dataqual, spdoinfo, spref, eainfo and
    ''' metainfo are read, while every distinfo is read in document order.
    ''' </summary>
    Private Sub openNBII()
        ' now open up all the files
        Dim i As Integer = 0
        Dim length As Integer = 0
        Dim strMetadata As String = ""
        ' One fragment document is reused; LoadXml replaces its contents, so each open routine has
        ' finished with it before the next load.
        Dim xmlFragDOM As New xmlDocument
        Dim xmlNodeList As XmlNodeList


        ' now create a dom for the metadata from metadata document submitted for editing

        ' retreive the citation nodes

        strMetadata = ""

        i = 0
        length = 0


        xmlNodeList = xmlInputDOM.SelectNodes("/metadata/idinfo")
        If xmlNodeList.Count > 0 Then
            strMetadata = xmlNodeList.Item(0).OuterXml
            xmlFragDOM.LoadXml(strMetadata)
            openID(xmlFragDOM)
        End If


        xmlNodeList = xmlInputDOM.SelectNodes("/metadata/dataqual")
        If xmlNodeList.Count > 0 Then
            strMetadata = xmlNodeList.Item(0).OuterXml
            xmlFragDOM.LoadXml(strMetadata)
            openDQ(xmlFragDOM)
        End If

        xmlNodeList = xmlInputDOM.SelectNodes("/metadata/spdoinfo")
        If xmlNodeList.Count > 0 Then
            strMetadata = xmlNodeList.Item(0).OuterXml
            xmlFragDOM.LoadXml(strMetadata)
            openSpDO(xmlFragDOM)
        End If

        xmlNodeList = xmlInputDOM.SelectNodes("/metadata/spref")
        If xmlNodeList.Count > 0 Then
            strMetadata = xmlNodeList.Item(0).OuterXml
            xmlFragDOM.LoadXml(strMetadata)
            openSpRef(xmlFragDOM)
        End If

        xmlNodeList = xmlInputDOM.SelectNodes("/metadata/eainfo")
        If xmlNodeList.Count > 0 Then
            strMetadata = xmlNodeList.Item(0).OuterXml
            xmlFragDOM.LoadXml(strMetadata)
            openEA(xmlFragDOM)
        End If


        xmlNodeList = xmlInputDOM.SelectNodes("/metadata/distinfo")
        ' length is Count - 1, so with no distinfo the loop runs 0 To -1 and opens nothing.
        length = xmlNodeList.Count - 1
        For i = 0 To length
            strMetadata = xmlNodeList.Item(i).OuterXml
            xmlFragDOM.LoadXml(strMetadata)
            openDistrib(xmlFragDOM)
        Next

        xmlNodeList = xmlInputDOM.SelectNodes("/metadata/metainfo")
        If xmlNodeList.Count > 0 Then
            strMetadata = xmlNodeList.Item(0).OuterXml
            xmlFragDOM.LoadXml(strMetadata)
            openMR(xmlFragDOM)
        End If

    End Sub

#End Region

End Class
