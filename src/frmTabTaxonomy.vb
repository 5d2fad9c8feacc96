' Keeps the taxonomy section of a metadata record in step with this form: keyword sets,
' classification-system citations, identification references, identifiers, vouchers, three
' free-text fields and a hierarchical classification tree. Each list is held in shared collections
' that run in parallel with a list box, and each Add, Edit and Delete handler updates the
' collections and the box together so their indices stay aligned. The classification tree lives in
' the shared xmlTaxonClass document. After each structural change, a depth-first walk
' (openIDtaxclass, then openIDtaxon recursively) reads the tree back into TaxaClasses, and
' lboxLinneausBuild redraws the list. As a result, a list index, a collection position and a
' document-order taxoncl index all name the same node. editXMLFile runs whenever a text box or the
' form loses focus; through editNode it removes the taxonomy elements and writes them back from
' this shared state.
Imports System.Collections.Specialized
Imports System.Xml

''' <summary>
''' All list and tree state below is Shared, so every instance of this form reads and writes the
''' same collections and the same classification document.
''' </summary>
Public Class frmTabTaxonomy

    ' ------------------------
    Public Shared sTaxKeywords As New System.Collections.Specialized.StringCollection()
    ''' <summary>
    ''' Classification systems use four parallel lists. citeTaxSys, boolTaxSys and citeTaxSysLWC are
    ''' 1-based Collections, and sTaxSysMods is a 0-based StringCollection. Entry k therefore sits
    ''' at Item(k + 1) in the first three and at index k in the last. Each entry takes two lines of
    ''' lboxTaxSys, so every handler must update all four lists and both lines together.
    ''' </summary>
    Public Shared citeTaxSys As New Collection
    Public Shared boolTaxSys As New Collection
    Public Shared citeTaxSysLWC As New Collection
    Public Shared sTaxSysMods As New System.Collections.Specialized.StringCollection()
    ''' <summary>
    ''' Identification references follow the classification-system layout without the modifications
    ''' list. Each entry is shown as a single line of lboxTaxIDRef at the same 0-based index.
    ''' </summary>
    Public Shared citeTaxIDRef As New Collection
    Public Shared boolTaxIDRef As New Collection
    Public Shared citeTaxIDRefLWC As New Collection
    Public Shared cntTaxID As New Collection                        '(ContactInfo objects)
    ''' <summary>
    ''' Vouchers pair the specimen text in sVSpecimen (0-based) with the repository contact in
    ''' cntVouchers (1-based). Each voucher takes two lines of lboxVouchers: the specimen line, then
    ''' the repository line.
    ''' </summary>
    Public Shared sVSpecimen As New System.Collections.Specialized.StringCollection()
    Public Shared cntVouchers As New Collection
    ''' <summary>
    ''' Holds one TaxonClass per taxoncl element, in the pre-order built by openIDtaxclass. Position
    ''' k + 1 matches lboxLinneaus index k and the k-th element returned by
    ''' GetElementsByTagName("taxoncl"). The rank handlers rely on this to find a node from the list
    ''' selection.
    ''' </summary>
    Public Shared TaxaClasses As New Collection
    ''' <summary>
    ''' Holds the classification tree under a single taxoncl root element. It stays empty until the
    ''' first rank is added or a file is imported, and becomes empty again when the root is deleted.
    ''' </summary>
    Public Shared xmlTaxonClass As New XmlDocument
    ''' <summary>
    ''' Inside each sTaxKeywords entry, this character separates the thesaurus from its keywords.
    ''' editXMLFile splits on it, so it must stay a single character.
    ''' </summary>
    Public Shared sPdelim As String = "£"
    ''' <summary>
    ''' Separates the keywords within a set and the common names gathered by openIDtaxclass and
    ''' openIDtaxon. Code that reads these back splits on the line feed and trims each piece, which
    ''' drops the carriage return.
    ''' </summary>
    Public Shared sKdelim As String = vbCrLf         'new line
    ''' <summary>
    ''' Used by editXMLFile to remove, add and edit elements of the metadata record under
    ''' /metadata/idinfo/taxonomy.
    ''' </summary>
    Private editNode As New EditXML

    ' ------------------------
    Private Sub btnAddTaxKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTaxKey.Click
        Dim sKeywordSet As String = ""
        Dim frmKeyword As New frmTaxKey(sKeywordSet)

        frmKeyword.ShowDialog()
        If frmKeyword.getUpdated Then
            sKeywordSet = frmKeyword.getTaxKeys()
            ' The stored copy keeps both delimiters, because editXMLFile needs them to split the
            ' thesaurus from its keywords; only the list-box copy is reformatted.
            sTaxKeywords.Add(sKeywordSet)
            'change delimiter for display
            sKeywordSet = Replace(sKeywordSet, sPdelim, ": " & " ")
            ' Each CR LF pair between keywords becomes "; ", so a multi-line set fits on one list
            ' line.
            sKeywordSet = Replace(sKeywordSet, sKdelim, "; ")
            lboxTaxKey.Items.Add(sKeywordSet)
        End If
    End Sub

    ' ------------------------
    Private Sub btnEditTaxKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTaxKey.Click
        ' int1 is the number of listed sets and int2 the selected 0-based index.
        Dim int1, int2 As Integer
        Dim frmKeyword As frmTaxKey
        Dim sKeywordSet As String = ""

        int2 = 0
        sKeywordSet = ""
        int1 = lboxTaxKey.Items.Count
        int2 = lboxTaxKey.SelectedIndex
        ' With exactly one set listed, that set is edited even when nothing is selected.
        If int1 = 1 Then int2 = 0
        If int2 = -1 Then
            MessageBox.Show("No set of keywords selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Both the StringCollection and the list box are 0-based, so the selected index addresses
        ' the raw set directly.
        sKeywordSet = sTaxKeywords(int2)
        frmKeyword = New frmTaxKey(sKeywordSet)
        frmKeyword.ShowDialog()
        If frmKeyword.getUpdated Then
            sKeywordSet = frmKeyword.getTaxKeys()
            ' Inserting the new value ahead of the old one and then removing the old one, now
            ' shifted to int2 + 1, replaces the entry in place. The list box is updated the same
            ' way so both stay aligned.
            sTaxKeywords.Insert(int2, sKeywordSet)
            sTaxKeywords.RemoveAt(int2 + 1)
            'change delimiter for display
            sKeywordSet = Replace(sKeywordSet, sPdelim, ": " & " ")
            sKeywordSet = Replace(sKeywordSet, sKdelim, "; ")
            lboxTaxKey.Items.Insert(int2, sKeywordSet)
            lboxTaxKey.Items.RemoveAt(int2 + 1)
        End If
        ' The buttons are disabled after each edit and come back only when
        ' lboxTaxKey_SelectedIndexChanged sees a selection.
        btnEditTaxKey.Enabled = False
        btnDelTaxKey.Enabled = False
    End Sub

    ' ------------------------
    Private Sub btnDelTaxKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTaxKey.Click
        Dim intLbox As Integer = 0

        intLbox = lboxTaxKey.SelectedIndex
        If intLbox = -1 Then
            MessageBox.Show("No set of keywords selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The list box and sTaxKeywords share indices, so the same index is removed from both;
        ' removing from only one would shift every later entry out of line.
        lboxTaxKey.Items.RemoveAt(intLbox)
        sTaxKeywords.RemoveAt(intLbox)

        btnEditTaxKey.Enabled = False
        btnDelTaxKey.Enabled = False
    End Sub

    ' ------------------------
    Private Sub lboxTaxKey_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxTaxKey.SelectedIndexChanged
        ' Edit and Delete for keyword sets are enabled only while at least one line is selected.
        If lboxTaxKey.SelectedItems.Count > 0 Then
            btnEditTaxKey.Enabled = True
            btnDelTaxKey.Enabled = True
        Else
            btnEditTaxKey.Enabled = False
            btnDelTaxKey.Enabled = False
        End If
    End Sub

    ' ------------------------
    Private Sub btnAddTaxRank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTaxRank.Click, Button1.Click
        Dim curTaxa As TaxonClass
        Dim frmRank As frmTaxonClass
        Dim xmlNewRank As XmlNode
        Dim ntaxL, ltaxN As Integer
        Dim strString As String = ""
        Dim oSubDoc As XmlNodeList

        ntaxL = TaxaClasses.Count
        ltaxN = lboxLinneaus.SelectedIndex
        ' When the tree already has nodes, a parent must be chosen. With an empty tree, ltaxN is
        ' -1 and the new node becomes the document root.
        If ltaxN = -1 And ntaxL > 0 Then
            MessageBox.Show("No parent node selected for child to be added to.", "Taxonomic selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        curTaxa = New TaxonClass
        frmRank = New frmTaxonClass(curTaxa)
        frmRank.ShowDialog()
        If frmRank.getUpdated Then
            curTaxa = frmRank.getTaxRank()
            ' The element is created by xmlTaxonClass, so it can be appended to that document
            ' without importing it.
            xmlNewRank = xmlNewTaxonClassNode(curTaxa)
            If ltaxN = -1 Then
                xmlTaxonClass.AppendChild(xmlNewRank)
            Else
                ' GetElementsByTagName returns elements in document order, which is the same
                ' pre-order used to fill the list, so list index ltaxN finds the chosen parent
                ' element.
                oSubDoc = xmlTaxonClass.GetElementsByTagName("taxoncl")
                oSubDoc.Item(ltaxN).AppendChild(xmlNewRank)
            End If
            '-----reload taxon id information
            TaxaClasses = New Collection
            ' The rebuild starts from the root taxoncl. openIDtaxclass appends to TaxaClasses,
            ' which is why the collection was replaced with an empty one first.
            oSubDoc = xmlTaxonClass.SelectNodes("/taxoncl")
            If oSubDoc.Count > 0 Then
                strString = oSubDoc.Item(0).OuterXml
                openIDtaxclass(strString)
            End If
            '---- display new node
            lboxLinneausBuild()
        End If

        ' Refreshes the Add button, because the list may have gone from empty to non-empty.
        validateAdd()
    End Sub


    ' ------------------------
    Private Sub openIDtaxclass(ByVal sTaxClass As String)
        Dim int1, int2, intN As Integer
        Dim curTaxa As TaxonClass
        Dim oSubDoc As XmlNodeList
        Dim xmlSubTree As XmlDocument
        Dim strC, strT As String

        xmlSubTree = New XmlDocument
        strC = ""
        strT = ""
        int1 = 0
        intN = 0
        int2 = 0
        curTaxa = New TaxonClass
        xmlSubTree.LoadXml(sTaxClass)

        '-----set up beginning node for this taxonomic classification
        curTaxa = New TaxonClass
        oSubDoc = xmlSubTree.SelectNodes("/taxoncl/taxonrn")
        ' Only the first taxonrn and the first taxonrv are read, trimmed. If either element is
        ' missing, that property keeps the value of a new TaxonClass.
        If oSubDoc.Count > 0 Then curTaxa.RankName = oSubDoc.Item(0).InnerText.Trim

        oSubDoc = xmlSubTree.SelectNodes("/taxoncl/taxonrv")
        If oSubDoc.Count > 0 Then curTaxa.RankValue = oSubDoc.Item(0).InnerText.Trim

        oSubDoc = xmlSubTree.SelectNodes("/taxoncl/common")
        int1 = oSubDoc.Count - 1
        strC = ""
        ' Each common name is trimmed and followed by sKdelim, so two names give "a" CR LF "b" CR
        ' LF, trailing delimiter included. Readers split on the line feed and skip the empty last
        ' piece.
        For intN = 0 To int1
            strC = strC & oSubDoc.Item(intN).InnerText.Trim & sKdelim
        Next
        curTaxa.CommonName = strC

        intN = 0
        curTaxa.Level = intN

        oSubDoc = xmlSubTree.SelectNodes("/taxoncl/taxoncl")
        int1 = oSubDoc.Count
        ' Nchildren counts only direct taxoncl children, not deeper descendants.
        curTaxa.Nchildren = int1

        TaxaClasses.Add(curTaxa)

        '-----now decend subtree
        intN = intN + 1
        ' Children are visited in document order, and each subtree is finished before the next
        ' starts. This gives the pre-order that lines up with GetElementsByTagName("taxoncl").
        For int2 = 0 To int1 - 1
            strT = oSubDoc.Item(int2).OuterXml()
            openIDtaxon(strT, intN)
        Next
    End Sub

    ' ------------------------
    Private Sub openIDtaxon(ByVal sTaxon As String, ByVal iLevel As Integer)
        Dim int1, int2 As Integer
        Dim curTaxa As TaxonClass
        Dim oSubDoc As XmlNodeList
        Dim xmlSubTree As XmlDocument
        Dim strC, strT As String

        xmlSubTree = New XmlDocument
        strC = ""
        strT = ""
        int1 = 0
        int2 = 0
        curTaxa = New TaxonClass
        xmlSubTree.LoadXml(sTaxon)

        '-----set up node for this rank and decend its subtree
        curTaxa = New TaxonClass
        oSubDoc = xmlSubTree.SelectNodes("/taxoncl/taxonrn")
        If oSubDoc.Count > 0 Then curTaxa.RankName = oSubDoc.Item(0).InnerText.Trim

        oSubDoc = xmlSubTree.SelectNodes("/taxoncl/taxonrv")
        If oSubDoc.Count > 0 Then curTaxa.RankValue = oSubDoc.Item(0).InnerText.Trim

        oSubDoc = xmlSubTree.SelectNodes("/taxoncl/common")
        int1 = oSubDoc.Count - 1
        strC = ""
        For int2 = 0 To int1
            strC = strC & oSubDoc.Item(int2).InnerText.Trim & sKdelim
        Next
        curTaxa.CommonName = strC

        curTaxa.Level = iLevel

        oSubDoc = xmlSubTree.SelectNodes("/taxoncl/taxoncl")
        int1 = oSubDoc.Count
        curTaxa.Nchildren = int1

        TaxaClasses.Add(curTaxa)

        'now decend the subtree
        iLevel = iLevel + 1
        ' iLevel is passed ByVal and was incremented just above, so only this node's children see
        ' the deeper level; siblings handled by the caller keep theirs.
        For int2 = 0 To int1 - 1
            strT = oSubDoc.Item(int2).OuterXml()

            openIDtaxon(strT, iLevel)
        Next
    End Sub

    ' ------------------------
    Private Sub btnEditTaxRank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTaxRank.Click, Button2.Click
        Dim curTaxa As TaxonClass
        Dim frmRank As frmTaxonClass
        Dim ntaxL, ltaxN, int1, int2, lev1, lev2 As Integer
        Dim strString, strList As String
        Dim strDelim As String = "   "
        Dim oSubDoc As XmlNodeList
        Dim oCommName As XmlNode

        int1 = 0
        lev1 = 0
        lev2 = 0
        strList = ""
        int2 = 0
        strString = ""
        ntaxL = lboxLinneaus.Items.Count
        ltaxN = lboxLinneaus.SelectedIndex
        ' With a single node in the tree, that node is edited even without a selection.
        If ntaxL = 1 Then ltaxN = 0
        If ltaxN = -1 Then
            MessageBox.Show("No taxonomic node selected for editing.", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The Collection is 1-based, so list index ltaxN maps to Item(ltaxN + 1).
        curTaxa = CType(TaxaClasses.Item(ltaxN + 1), TaxonClass)
        frmRank = New frmTaxonClass(curTaxa)
        frmRank.ShowDialog()
        If frmRank.getUpdated Then
            curTaxa = frmRank.getTaxRank()
            ' Adding before position ltaxN + 1 pushes the old item to ltaxN + 2, where it is
            ' removed, so the entry is replaced in place.
            TaxaClasses.Add(curTaxa, Nothing, ltaxN + 1)
            TaxaClasses.Remove(ltaxN + 2)

            '----update the xmldocument
            oSubDoc = xmlTaxonClass.GetElementsByTagName("taxoncl")
            ' The same document-order index used for TaxaClasses locates the element to change.
            oSubDoc.Item(ltaxN).SelectSingleNode("taxonrn").InnerText = curTaxa.RankName
            oSubDoc.Item(ltaxN).SelectSingleNode("taxonrv").InnerText = curTaxa.RankValue
            '----completely re-do the common names for this rank
            Dim oComName As XmlNodeList
            Dim sComNames() As String
            oComName = oSubDoc.Item(ltaxN).SelectNodes("common")
            lev2 = oComName.Count
            ' Each pass removes the first remaining common child, so repeating the loop count
            ' times clears them all.
            For lev1 = 1 To lev2
                oSubDoc.Item(ltaxN).RemoveChild(oSubDoc.Item(ltaxN).SelectSingleNode("common"))
            Next
            int1 = 0
            Dim docFragment As XmlDocumentFragment = xmlTaxonClass.CreateDocumentFragment
            '------------if have any common names they are now all stored in a delimited string
            If curTaxa.CommonName <> "" Then
                ' Common names arrive as one line-delimited string. Splitting on the line feed and
                ' trimming drops the carriage returns, and the blank check skips the empty piece
                ' after the last delimiter.
                sComNames = Split(curTaxa.CommonName, vbLf)
                lev2 = sComNames.GetUpperBound(0)
                For int2 = 0 To lev2
                    strString = sComNames(int2).Trim()
                    If strString <> "" Then
                        oCommName = xmlTaxonClass.CreateElement("common")
                        oCommName.InnerText = strString
                        docFragment.AppendChild(oCommName)
                        ' int1 counts the names actually added, so an all-blank CommonName leaves
                        ' the element with no common children.
                        int1 = int1 + 1
                    End If
                Next
                'now all common names are in docfragment
                'still need to insert them into the xml
                If int1 > 0 Then
                    ' Inserting a fragment moves all of its common elements, in order, directly
                    ' after taxonrv. Rank, value and names then stay ahead of any child taxoncl
                    ' elements.
                    oSubDoc.Item(ltaxN).InsertAfter(docFragment, oSubDoc.Item(ltaxN).SelectSingleNode("taxonrv"))
                End If
            End If

            '----------------------------------------------edit taxon class display in the lboxLinneaus
            lev2 = curTaxa.Level
            ' Rebuilds the line in the format lboxLinneausBuild uses: three spaces of indent per
            ' level.
            For lev1 = 1 To lev2
                strList = strList & strDelim
            Next
            strList = strList & "rank: " & curTaxa.RankName & "  value: " & curTaxa.RankValue
            ' Insert-then-remove replaces only this node's line, so the selection indices of the
            ' other nodes are unchanged.
            lboxLinneaus.Items.Insert(ltaxN, strList)
            lboxLinneaus.Items.RemoveAt(ltaxN + 1)

        End If

        btnEditTaxRank.Enabled = False
        btnDelTaxRank.Enabled = False
        validateAdd()
    End Sub

    ' ------------------------
    Private Function xmlNewTaxonClassNode(ByVal oCurTaxa As TaxonClass) As System.Xml.XmlNode
        Dim int1, int2 As Integer
        Dim strC As String = ""
        Dim xmlNewNode As XmlNode
        Dim xmlChildNode As XmlNode
        Dim oCommNames() As String

        int1 = 0
        int2 = 0
        xmlNewNode = xmlTaxonClass.CreateElement("taxoncl")

        xmlChildNode = xmlTaxonClass.CreateElement("taxonrn")
        xmlChildNode.InnerText = oCurTaxa.RankName
        xmlNewNode.AppendChild(xmlChildNode)

        xmlChildNode = xmlTaxonClass.CreateElement("taxonrv")
        xmlChildNode.InnerText = oCurTaxa.RankValue
        xmlNewNode.AppendChild(xmlChildNode)

        If oCurTaxa.CommonName <> "" Then
            oCommNames = Split(oCurTaxa.CommonName, vbLf)
            int2 = oCommNames.GetUpperBound(0)
            For int1 = 0 To int2
                strC = oCommNames(int1).Trim()
                If strC <> "" Then
                    xmlChildNode = xmlTaxonClass.CreateElement("common")
                    xmlChildNode.InnerText = strC
                    xmlNewNode.AppendChild(xmlChildNode)
                End If
            Next
        End If

        Return xmlNewNode
    End Function

    ' ------------------------
    Private Sub btnDelTaxRank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTaxRank.Click, Button3.Click
        Dim int3 As Integer = lboxLinneaus.SelectedIndex
        Dim strString As String = ""
        Dim curTaxa As TaxonClass
        Dim oSubDoc As XmlNodeList

        curTaxa = New TaxonClass

        If int3 = -1 Then
            MessageBox.Show("No taxonomic node selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Index 0 is the root. Deleting it discards the whole tree by replacing the document and
        ' TaxaClasses with empty ones, which also makes editXMLFile skip writing taxoncl.
        If int3 = 0 Then
            xmlTaxonClass = New XmlDocument
            TaxaClasses = New Collection
            lboxLinneaus.Items.Clear()
            Exit Sub
        End If

        oSubDoc = xmlTaxonClass.GetElementsByTagName("taxoncl")
        ' RemoveAll clears the element's children and attributes; the element is then detached
        ' from its parent.
        oSubDoc.Item(int3).RemoveAll()
        oSubDoc.Item(int3).ParentNode.RemoveChild(oSubDoc.Item(int3))


        '-----reload taxon id information
        TaxaClasses = New Collection
        ' Rebuilding from the root re-derives every index, because all nodes after the deleted
        ' subtree have moved up in the list.
        oSubDoc = xmlTaxonClass.SelectNodes("/taxoncl")
        If oSubDoc.Count > 0 Then
            strString = oSubDoc.Item(0).OuterXml
            openIDtaxclass(strString)
        End If

        lboxLinneausBuild()
        btnEditTaxRank.Enabled = False
        btnDelTaxRank.Enabled = False
        validateAdd()
    End Sub

    ' ------------------------
    Private Sub btnExpTaxa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpTaxa.Click, Button5.Click
        Dim strMess, fileName, strT As String
        Dim isRNotRV As Boolean = True
        Dim topRank As String = ""
        Dim topRVal As String = ""
        Dim lowRank As String = ""
        Dim lowRVal As String = ""
        Dim xmlList, xmlL As XmlNodeList
        Dim cntCommonNames As Integer = 0
        Dim iocn As Integer = 0
        Dim nTaxa, iTaxa As Integer
        Dim xmlSubTree As XmlNode
        Dim xmlNewTree As XmlDocument
        Dim xmlNewNode As XmlNode
        Dim xmlEdited, xmlChildNode As XmlNode
        Dim xmlParentNode As XmlNode
        Dim xmlParentTree As XmlNode


        strMess = ""
        fileName = ""
        isRNotRV = True
        topRank = ""
        lowRank = ""
        xmlList = Nothing
        nTaxa = 0
        iTaxa = 0

        ' nTaxa is the number of listed nodes and iTaxa the selected list index, which is also the
        ' document-order taxoncl index.
        nTaxa = lboxLinneaus.Items.Count
        iTaxa = lboxLinneaus.SelectedIndex

        ' check to make sure there is an xml to export
        If nTaxa = 0 Then
            strMess = "No taxonomic nodes are currently defined." + vbNewLine + "Export to file not available."
            MessageBox.Show(strMess, "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' check to see if a node has been chosen (if not complete doc)
        If iTaxa = -1 Then
            MessageBox.Show("No taxonomic node selected for export.", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If iTaxa = 0 Then
            ' A cancelled dialog leaves fileName empty, and the empty-name message is shown
            ' instead of saving.
            If SaveTaxonDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then fileName = SaveTaxonDialog.FileName
            If fileName <> "" Then
                'save entire XML to file
                xmlTaxonClass.Save(fileName)
            Else
                strMess = "No file name given. Save terminated!"
                MessageBox.Show(strMess, "File save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Exit Sub
        End If

        '---------------build an xml and save this taxonomic tree
        ' see if the current taxoncl is the highest possible (the empire level)

        xmlList = xmlTaxonClass.GetElementsByTagName("taxoncl")
        ' Maps the list index to the element. The deep clone below becomes the innermost part of
        ' the exported tree, so wrapping it never alters xmlTaxonClass.
        xmlSubTree = xmlList.Item(iTaxa)
        xmlEdited = xmlSubTree.CloneNode(True)
        ' The root's rank and value mark the last ancestor to wrap, if the loop has not already
        ' stopped at an Empire level.
        topRank = xmlTaxonClass.DocumentElement.SelectSingleNode("taxonrn").InnerXml
        topRVal = xmlTaxonClass.DocumentElement.SelectSingleNode("taxonrv").InnerXml
        ' Each pass wraps xmlEdited in a shallow copy of the next ancestor. The loop stops without
        ' wrapping when that ancestor's rank is "Empire", so that level is left out. It also stops
        ' right after wrapping an ancestor whose rank and value equal the root's. Example: with
        ' root E of rank Empire, E > A > B, and B selected, the file holds A containing B's
        ' subtree.
        While isRNotRV
            xmlParentNode = xmlSubTree.ParentNode
            xmlParentTree = xmlSubTree.ParentNode.CloneNode(True)
            'get rank of the parent node and check for it being the highest rank
            strMess = xmlParentTree.SelectSingleNode("taxonrn").InnerXml
            If strMess = "Empire" Then
                isRNotRV = False
            Else
                'make a node for the parent taxoncl
                xmlNewNode = xmlTaxonClass.CreateElement("taxoncl")
                ' Only rank, value and common elements of the ancestor are copied, so the
                ' ancestor's other children (the selected node's siblings) stay out of the export.
                xmlChildNode = xmlParentTree.SelectSingleNode("taxonrn").Clone
                xmlNewNode.AppendChild(xmlChildNode)
                xmlChildNode = xmlParentTree.SelectSingleNode("taxonrv").Clone
                xmlNewNode.AppendChild(xmlChildNode)
                xmlL = xmlParentTree.SelectNodes("common")
                cntCommonNames = xmlL.Count
                If cntCommonNames > 0 Then
                    For iocn = 0 To cntCommonNames - 1
                        xmlChildNode = xmlL.Item(iocn).Clone
                        xmlNewNode.AppendChild(xmlChildNode)
                    Next
                End If
                xmlNewNode.AppendChild(xmlEdited)
                ' xmlEdited always holds a parentless copy of the tree built so far, ready to be
                ' appended to the next wrapper.
                xmlEdited = xmlNewNode.CloneNode(True)
                lowRank = xmlParentTree.SelectSingleNode("taxonrn").InnerXml
                lowRVal = xmlParentTree.SelectSingleNode("taxonrv").InnerXml
                If lowRank = topRank And lowRVal = topRVal Then
                    isRNotRV = False
                End If
                ' Moves up one level in the live document; ParentNode is read there, not from the
                ' clones.
                xmlSubTree = xmlParentNode
            End If
        End While

        'create the new xmldocument that contains the taxon keys
        xmlNewTree = New XmlDocument
        strT = xmlEdited.OuterXml
        ' Reloading the OuterXml gives a standalone document whose root is the outermost wrapper,
        ' so saving writes only the chain and not the whole classification.
        xmlNewTree.LoadXml(strT)

        If SaveTaxonDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then fileName = SaveTaxonDialog.FileName
        If fileName <> "" Then
            'save this XML to file
            xmlNewTree.Save(fileName)
            ' The dialog is disposed only on this path; the whole-document branch above returns
            ' without disposing it.
            SaveTaxonDialog.Dispose()
        Else
            strMess = "No file name given. Save terminated!"
            MessageBox.Show(strMess, "File save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ' ------------------------
    Private Sub btnImpTaxa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpTaxa.Click, Button4.Click
        Dim strMess As String = ""
        Dim int1, int2, int3, int4, int5 As Integer
        Dim curTaxa As TaxonClass
        Dim foundExpXML, foundEmpirePresent, foundMatch As Boolean
        Dim strR, strV, strT, strU As String
        Dim strExpTax, strL1, strL2, strTopX, strCTopR, strCTopV As String
        Dim oSubDoc, oSubDoc2 As XmlNodeList
        Dim xmlNewTree As XmlDocument
        Dim oNode As XmlNode
        Dim oDocFragm As XmlDocumentFragment

        int1 = 0
        int2 = 0
        int3 = 0
        int4 = 0
        int5 = 0
        strR = ""
        strV = ""
        strT = ""
        strU = ""
        strExpTax = ""
        strL1 = ""
        strL2 = ""
        strTopX = ""
        strCTopR = ""
        strCTopV = ""
        curTaxa = New TaxonClass
        foundExpXML = False
        foundEmpirePresent = False
        foundMatch = False

        int4 = lboxLinneaus.Items.Count()
        xmlNewTree = New XmlDocument
        int3 = lboxLinneaus.SelectedIndex
        ' A one-node tree needs no selection; with several nodes, a target must be chosen before
        ' the file dialog opens.
        If int3 = -1 And int4 > 1 Then
            strMess = "No taxon node chosen for appending file"
            MessageBox.Show(strMess, "Importing Taxonomic Classification", MessageBoxButtons.OK)
            Exit Sub
        End If

        'open XML dialog for import
        If OpenTaxonFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            'import the new XML file and make a check to see if it
            ' is an expanded XML file  -- if not stop
            Try
                ' A load failure shows the exception message, disposes the dialog and leaves the
                ' current tree untouched.
                xmlNewTree.Load(OpenTaxonFileDialog.FileName)
            Catch globErr As System.Exception
                strMess = "Error loading taxonomic classification XML from specified file"
                MessageBox.Show(globErr.Message, strMess, MessageBoxButtons.OK, MessageBoxIcon.Error)
                OpenTaxonFileDialog.Dispose()
                Exit Sub
            End Try

            OpenTaxonFileDialog.Dispose()

            'make rudimentary check to see if we have an expanded XML structure
            oSubDoc = xmlNewTree.GetElementsByTagName("taxoncl")
            ' Checks only that the file contains at least one taxoncl, one taxonrn and one taxonrv
            ' somewhere; their nesting is not examined.
            int1 = oSubDoc.Count
            oSubDoc = xmlNewTree.GetElementsByTagName("taxonrn")
            int2 = oSubDoc.Count
            oSubDoc = xmlNewTree.GetElementsByTagName("taxonrv")
            int5 = oSubDoc.Count
            If int1 = 0 Or int2 = 0 Or int5 = 0 Then
                strMess = "XML structure is not consistent with a taxonomic classification"
                MessageBox.Show(strMess, "Import error", MessageBoxButtons.OK)
                Exit Sub
            End If

            'see if if the import xml has an empire level top node
            foundExpXML = False
            ' --if have not yet built an xml then just overwrite with the new xml
            'if just read in an exported taxonomy then have the export xml structure
            If int4 = 0 Then
                ' GetElementsByTagName returns elements in document order, so Item(0) is the
                ' outermost taxoncl even when other elements wrap it in the file.
                strExpTax = xmlNewTree.GetElementsByTagName("taxoncl").Item(0).OuterXml
                ' Loading the first imported taxoncl's OuterXml instead of the whole file drops
                ' any declaration, comments or other elements around it. That keeps InnerXml starting with
                ' "<taxoncl>", as editXMLFile expects.
                xmlTaxonClass.LoadXml(strExpTax)
                foundExpXML = True
            End If
            ' A lone node counts as the top level only when its rank is Empire. Otherwise int3 is
            ' set to 0, and because the next block needs more than one node, control falls to the
            ' matching search, which targets that single node.
            If int4 = 1 Then
                'if only one node defined in the taxon classification
                'make sure that it is empire -- else import will be screwed up
                curTaxa = CType(TaxaClasses.Item(1), TaxonClass)
                strCTopR = curTaxa.RankName
                If strCTopR = "Empire" Then
                    strL1 = xmlNewTree.DocumentElement.SelectSingleNode("taxonrn").InnerXml
                    'check to see if the new XML also has an empire node -- if so then
                    ' a straight substitution of the new XML for the present is OK
                    If strL1 = "Empire" Then
                        ' Both tops are Empire, so the file's tree replaces the current one.
                        strExpTax = xmlNewTree.DocumentElement.OuterXml
                        xmlTaxonClass.LoadXml(strExpTax)
                        foundExpXML = True
                    Else
                        ' Parsing the file's root into a fragment owned by xmlTaxonClass lets it
                        ' be appended as a child of the existing Empire root.
                        strExpTax = xmlNewTree.DocumentElement.OuterXml
                        oDocFragm = xmlTaxonClass.CreateDocumentFragment
                        oDocFragm.InnerXml = strExpTax
                        xmlTaxonClass.DocumentElement.AppendChild(oDocFragm)
                        foundExpXML = True
                    End If
                Else
                    int3 = 0
                    '--continue to attempt to isert into xmlTaxonClass.OuterXml
                End If
            End If
            ' The root is selected in a larger tree. The file's root is appended under it only
            ' when the root's rank is Empire; otherwise the matching search below runs with the
            ' root as target.
            If (int4 > 1) And (int3 = 0) Then
                'if have a taxonomy defined with multiple nodes formed
                ' and want to insert the new XML at the Empire level or higher level
                'make sure that new XML is empire level -- else don't permit
                curTaxa = CType(TaxaClasses.Item(1), TaxonClass)
                strCTopR = curTaxa.RankName
                If strCTopR = "Empire" Then
                    strExpTax = xmlNewTree.DocumentElement.OuterXml
                    oDocFragm = xmlTaxonClass.CreateDocumentFragment
                    oDocFragm.InnerXml = strExpTax
                    xmlTaxonClass.DocumentElement.AppendChild(oDocFragm)
                    foundExpXML = True
                End If
            End If

            If foundExpXML = False Then
                Dim iTaxMatch As Integer
                ' int3 is both the list index and the document-order taxoncl index of the target
                ' node, so TaxaClasses is read at int3 + 1.
                curTaxa = CType(TaxaClasses.Item(int3 + 1), TaxonClass)
                'get the rank name of the current node
                strR = curTaxa.RankName
                strV = curTaxa.RankValue
                'move to xmlTaxonClass and determine if have an empire level
                oSubDoc = xmlNewTree.GetElementsByTagName("taxoncl")
                int1 = oSubDoc.Count - 1
                ' xpathLiteral quotes the rank and value so that names containing apostrophes or
                ' quotes still form valid XPath. Each is compared exactly with the text of a
                ' taxonrn or taxonrv child; the TaxaClasses values were trimmed when read.
                strT = "taxonrn[text() = " & xpathLiteral(strR) & "]"
                strU = "taxonrv[text() = " & xpathLiteral(strV) & "]"
                foundMatch = False
                foundEmpirePresent = False
                int2 = 0
                ' Counts every taxoncl anywhere in the file that has a matching taxonrn child and
                ' a matching taxonrv child. iTaxMatch keeps the last match and is used only when
                ' the count is exactly one.
                For int5 = 0 To int1
                    oSubDoc2 = oSubDoc.Item(int5).SelectNodes(strT)
                    If oSubDoc2.Count > 0 Then
                        oSubDoc2 = oSubDoc.Item(int5).SelectNodes(strU)
                        If oSubDoc2.Count > 0 Then
                            iTaxMatch = int5                '#in expanded xml at which to decend
                            foundMatch = True
                            int2 = int2 + 1
                        End If
                    End If
                Next
                'test to see the number of matches to the current node
                If int2 = 0 Then
                    strMess = "No matching node found in the import file" & vbNewLine _
                        & "No import performed"
                    MessageBox.Show(strMess, "Import Taxonomic Classification error", MessageBoxButtons.OK)
                    Exit Sub
                End If
                If int2 > 1 Then
                    strMess = "More than one matching node in the import file" & vbNewLine _
                        & "Cannot determine which to append"
                    strMess = strMess & vbNewLine & "No import performed"
                    MessageBox.Show(strMess, "Import Taxonomic Classification error", MessageBoxButtons.OK)
                    Exit Sub
                End If

                ' Works on a deep clone, which is stripped of its rank, value and common children.
                ' Only what remains, such as its child taxoncl subtrees, is grafted, so the
                ' selected node is not duplicated.
                oNode = oSubDoc.Item(iTaxMatch).CloneNode(True)
                strL1 = oNode.OuterXml
                oNode.RemoveChild(oNode.SelectSingleNode("taxonrn"))
                oNode.RemoveChild(oNode.SelectSingleNode("taxonrv"))
                oSubDoc = oNode.SelectNodes("common")
                int1 = oSubDoc.Count
                'have the children in the node without common names
                'now have #common nodes -- remove them from the oNode
                For int2 = 1 To int1
                    ' Each call removes the first remaining common element, so int1 calls remove
                    ' all of them.
                    oNode.RemoveChild(oNode.SelectSingleNode("common"))
                Next
                strL1 = oNode.InnerXml
                oDocFragm = xmlTaxonClass.CreateDocumentFragment
                ' Setting InnerXml on a fragment owned by xmlTaxonClass parses the remaining
                ' children into nodes that document can accept.
                oDocFragm.InnerXml = strL1
                oSubDoc = xmlTaxonClass.GetElementsByTagName("taxoncl")
                ' Appends the grafted children after any existing children of the target node.
                oSubDoc.Item(int3).AppendChild(oDocFragm)
                foundExpXML = True

            End If

            If foundExpXML Then
                'if have imported a file then relist items in lboxLinneaus
                'first reload taxon id information
                TaxaClasses = New Collection
                ' Rebuilds TaxaClasses from the root so that levels and list positions cover the
                ' imported nodes.
                oSubDoc = xmlTaxonClass.SelectNodes("/taxoncl")
                If oSubDoc.Count > 0 Then
                    strL1 = oSubDoc.Item(0).OuterXml
                    openIDtaxclass(strL1)
                End If

                ' now display new node
                lboxLinneausBuild()
            Else
                strMess = "Serious error resulting in no update"
                strMess = strMess & vbNewLine & "Record what you did and send information to Alex"
                strMess = strMess & vbNewLine & "(Contact info under Help)"
                MessageBox.Show(strMess, "Taxonomic Import Error", MessageBoxButtons.OK)
            End If
        End If
    End Sub

    ' ------------------------
    Private Function xpathLiteral(ByVal s As String) As String
        If Not s.Contains("'") Then Return "'" & s & "'"
        If Not s.Contains("""") Then Return """" & s & """"
        Return "concat('" & s.Replace("'", "',""'"",'") & "')"
    End Function

    ' ------------------------
    Public Sub lboxLinneausBuild()
        Dim curTaxa As TaxonClass
        Dim strDelim As String = "   "
        Dim int1, int2, ntaxL, lev As Integer
        Dim strList As String

        int1 = 0
        int2 = 0
        ntaxL = 0
        lev = 0
        strList = ""

        lboxLinneaus.Items.Clear()
        ntaxL = TaxaClasses.Count
        For int1 = 1 To ntaxL
            strList = ""
            ' The Collection is 1-based, so line int1 - 1 comes from Item(int1).
            curTaxa = CType(TaxaClasses.Item(int1), TaxonClass)
            lev = curTaxa.Level
            For int2 = 1 To lev
                strList = strList & strDelim
            Next
            strList = strList & "rank: " & curTaxa.RankName & "  value: " & curTaxa.RankValue
            lboxLinneaus.Items.Add(strList)
        Next
    End Sub

    ' ------------------------
    Private Sub lboxLinneaus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxLinneaus.SelectedIndexChanged
        ' Edit and Delete for ranks are enabled only while a node is selected; Add is re-evaluated
        ' by validateAdd.
        If lboxLinneaus.SelectedItems.Count > 0 Then
            btnEditTaxRank.Enabled = True
            btnDelTaxRank.Enabled = True
        Else
            btnEditTaxRank.Enabled = False
            btnDelTaxRank.Enabled = False
        End If

        validateAdd()
    End Sub

    ' ------------------------
    Private Sub validateAdd()
        If lboxLinneaus.Items.Count = 0 Then
            btnAddTaxRank.Enabled = True
        ElseIf lboxLinneaus.SelectedItems.Count = 0 Then
            btnAddTaxRank.Enabled = False
        Else
            btnAddTaxRank.Enabled = True
        End If
    End Sub

    ' ------------------------
    Private Sub btnAddTaxSys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTaxSys.Click
        Dim bCiteLWC As Boolean
        Dim citeInfo, citeInfoLWC As CiteInfo
        Dim citeInstr, sMods As String
        Dim citeDialog As frmTaxSysClass

        sMods = ""
        citeInfo = New CiteInfo
        bCiteLWC = False
        citeInfoLWC = New CiteInfo
        citeInstr = ""
        citeDialog = New frmTaxSysClass(citeInfo, bCiteLWC, citeInfoLWC, sMods)
        citeDialog.ShowDialog()
        If citeDialog.getUpdated Then
            citeInfo = citeDialog.getCite()
            bCiteLWC = citeDialog.getbCiteLWC()
            citeInfoLWC = citeDialog.getCiteLWC()
            sMods = citeDialog.getMods()
            ' All four lists grow together, so entry k stays at the same position in each.
            citeTaxSys.Add(citeInfo, Nothing, Nothing)
            boolTaxSys.Add(bCiteLWC, Nothing, Nothing)
            citeTaxSysLWC.Add(citeInfoLWC, Nothing, Nothing)
            sTaxSysMods.Add(sMods)
            citeInstr = "cite: " & citeInfo.Author & " — " & citeInfo.Title
            lboxTaxSys.Items.Add(citeInstr)
            citeInstr = "  modifications: " & Strings.Left(sMods, 50)
            lboxTaxSys.Items.Add(citeInstr)
        End If
    End Sub

    ' ------------------------
    Private Sub btnEditTaxSys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTaxSys.Click
        Dim isLWC As Boolean
        Dim citeDialog As frmTaxSysClass
        Dim int1, int2 As Integer
        Dim citenfo, citeInfoLWC As CiteInfo
        Dim citeStr, sMods As String

        citeStr = ""
        int1 = lboxTaxSys.Items.Count
        int2 = lboxTaxSys.SelectedIndex
        If int1 = 1 Then int2 = 0
        If int2 = -1 Then
            MessageBox.Show("No entry selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        int2 = CInt((int2 / 2) - 0.05)

        ' The Collections are 1-based and the StringCollection is 0-based, hence int2 + 1 for the
        ' first three and int2 for sTaxSysMods.
        citenfo = CType(citeTaxSys.Item(int2 + 1), CiteInfo)
        isLWC = CBool(boolTaxSys.Item(int2 + 1))
        citeInfoLWC = CType(citeTaxSysLWC.Item(int2 + 1), CiteInfo)
        sMods = sTaxSysMods(int2)
        citeDialog = New frmTaxSysClass(citenfo, isLWC, citeInfoLWC, sMods)
        citeDialog.ShowDialog()
        If citeDialog.getUpdated Then
            citenfo = citeDialog.getCite()
            isLWC = citeDialog.getbCiteLWC()
            citeInfoLWC = citeDialog.getCiteLWC()
            sMods = citeDialog.getMods()
            ' Each list gets the new value ahead of the old one; the old one, now one place later,
            ' is removed below.
            citeTaxSys.Add(citenfo, Nothing, int2 + 1)
            boolTaxSys.Add(isLWC, Nothing, int2 + 1)
            citeTaxSysLWC.Add(citeInfoLWC, Nothing, int2 + 1)
            sTaxSysMods.Insert(int2, sMods)

            citeTaxSys.Remove(int2 + 2)
            boolTaxSys.Remove(int2 + 2)
            citeTaxSysLWC.Remove(int2 + 2)
            sTaxSysMods.RemoveAt(int2 + 1)

            ' Returns to the entry's first line. The new pair is inserted there, which pushes the
            ' old pair to int2 + 2 and int2 + 3, so removing at int2 + 2 twice deletes both old
            ' lines.
            int2 = int2 * 2
            citeStr = "cite: " & citenfo.Author & " — " & citenfo.Title
            lboxTaxSys.Items.Insert(int2, citeStr)
            citeStr = "  modifications: " & Strings.Left(sMods, 50)
            lboxTaxSys.Items.Insert(int2 + 1, citeStr)
            lboxTaxSys.Items.RemoveAt(int2 + 2)
            lboxTaxSys.Items.RemoveAt(int2 + 2)
        End If

        btnEditTaxSys.Enabled = False
        btnDelTaxSys.Enabled = False
    End Sub

    ' ------------------------
    Private Sub btnDelTaxSys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTaxSys.Click
        Dim int1 As Integer = 0

        int1 = lboxTaxSys.SelectedIndex
        If int1 = -1 Then
            MessageBox.Show("No entry selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        int1 = CInt((int1 / 2) - 0.05)
        citeTaxSys.Remove(int1 + 1)
        boolTaxSys.Remove(int1 + 1)
        citeTaxSysLWC.Remove(int1 + 1)
        sTaxSysMods.RemoveAt(int1)
        int1 = int1 * 2
        ' Removing the citation line moves the modifications line into the same index, so one
        ' index removes both lines.
        lboxTaxSys.Items.RemoveAt(int1)
        lboxTaxSys.Items.RemoveAt(int1)

        btnEditTaxSys.Enabled = False
        btnDelTaxSys.Enabled = False
    End Sub

    ' ------------------------
    Private Sub lboxTaxSys_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxTaxSys.SelectedIndexChanged
        If lboxTaxSys.SelectedItems.Count > 0 Then
            btnEditTaxSys.Enabled = True
            btnDelTaxSys.Enabled = True
        Else
            btnEditTaxSys.Enabled = False
            btnDelTaxSys.Enabled = False
        End If
    End Sub

    ' ------------------------
    Private Sub btnAddTaxIDRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTaxIDRef.Click
        Dim bCiteLWC As Boolean
        Dim citeInfo, citeInfoLWC As CiteInfo
        Dim citeInstr As String = ""
        Dim citeDialog As frmCiteInfo

        citeInfo = New CiteInfo
        bCiteLWC = False
        citeInfoLWC = New CiteInfo
        citeDialog = New frmCiteInfo(citeInfo, citeInfoLWC, bCiteLWC, My.Forms.frmMain.getTimeStyle())
        citeDialog.ShowDialog()
        If citeDialog.getUpdated Then
            citeInfo = citeDialog.getNewCite()
            bCiteLWC = citeDialog.getLWC()
            citeInfoLWC = citeDialog.getNewLWC()
            citeTaxIDRef.Add(citeInfo, Nothing, Nothing)
            boolTaxIDRef.Add(bCiteLWC, Nothing, Nothing)
            citeTaxIDRefLWC.Add(citeInfoLWC, Nothing, Nothing)
            citeInstr = citeInfo.Author & " — " & citeInfo.Title
            lboxTaxIDRef.Items.Add(citeInstr)
        End If
    End Sub

    ' ------------------------
    Private Sub btnEditTaxIDRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTaxIDRef.Click
        Dim isLWC As Boolean
        Dim citeDialog As frmCiteInfo
        Dim int1, int2 As Integer
        Dim citenfo, citeInfoLWC As CiteInfo
        Dim citeStr As String = ""

        int1 = lboxTaxIDRef.Items.Count
        int2 = lboxTaxIDRef.SelectedIndex
        ' With a single reference listed, it is edited even without a selection.
        If int1 = 1 Then int2 = 0
        If int2 = -1 Then
            MessageBox.Show("No entry selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Collections are 1-based, so list index int2 maps to Item(int2 + 1).
        citenfo = CType(citeTaxIDRef.Item(int2 + 1), CiteInfo)
        isLWC = CBool(boolTaxIDRef.Item(int2 + 1))
        citeInfoLWC = CType(citeTaxIDRefLWC.Item(int2 + 1), CiteInfo)

        citeDialog = New frmCiteInfo(citenfo, citeInfoLWC, isLWC, My.Forms.frmMain.getTimeStyle())
        citeDialog.ShowDialog()
        If citeDialog.getUpdated Then
            citenfo = citeDialog.getNewCite()
            isLWC = citeDialog.getLWC()
            citeInfoLWC = citeDialog.getNewLWC()
            ' Insert before the old item, then remove the old item at its shifted position int2 +
            ' 2, in each of the three lists.
            citeTaxIDRef.Add(citenfo, Nothing, int2 + 1)
            boolTaxIDRef.Add(isLWC, Nothing, int2 + 1)
            citeTaxIDRefLWC.Add(citeInfoLWC, Nothing, int2 + 1)

            citeTaxIDRef.Remove(int2 + 2)
            boolTaxIDRef.Remove(int2 + 2)
            citeTaxIDRefLWC.Remove(int2 + 2)

            citeStr = citenfo.Author & " — " & citenfo.Title
            lboxTaxIDRef.Items.Insert(int2, citeStr)
            lboxTaxIDRef.Items.RemoveAt(int2 + 1)
        End If

        btnEditTaxIDRef.Enabled = False
        btnDelTaxIDRef.Enabled = False
    End Sub

    ' ------------------------
    Private Sub btnDelTaxIDRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTaxIDRef.Click
        Dim int1 As Integer = 0

        int1 = lboxTaxIDRef.SelectedIndex
        If int1 = -1 Then
            MessageBox.Show("No entry selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        citeTaxIDRef.Remove(int1 + 1)
        boolTaxIDRef.Remove(int1 + 1)
        citeTaxIDRefLWC.Remove(int1 + 1)
        lboxTaxIDRef.Items.RemoveAt(int1)

        btnEditTaxIDRef.Enabled = False
        btnDelTaxIDRef.Enabled = False
    End Sub

    ' ------------------------
    Private Sub lboxTaxIDRef_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxTaxIDRef.SelectedIndexChanged
        If lboxTaxIDRef.SelectedItems.Count > 0 Then
            btnEditTaxIDRef.Enabled = True
            btnDelTaxIDRef.Enabled = True
        Else
            btnEditTaxIDRef.Enabled = False
            btnDelTaxIDRef.Enabled = False
        End If
    End Sub

    ' ------------------------
    Private Sub btnAddTaxID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTaxID.Click
        Dim contactInfo As ContactInfo
        Dim strContact As String = ""
        Dim contactDialog As frmContact

        contactInfo = New ContactInfo
        contactDialog = New frmContact(contactInfo, 1)
        contactDialog.ShowDialog()
        If contactDialog.getUpdated() Then
            contactInfo = contactDialog.getConInfo
            cntTaxID.Add(contactInfo, Nothing, Nothing)
            If contactInfo.PrimaryPerson Then
                lboxTaxID.Items.Add(contactInfo.Person)
            Else
                lboxTaxID.Items.Add(contactInfo.Organization)
            End If
        End If
    End Sub

    ' ------------------------
    Private Sub btnEditTaxID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTaxID.Click
        Dim contactInfo As ContactInfo
        Dim contactDialog As frmContact
        Dim int1 As Integer = lboxTaxID.Items.Count
        Dim int2 As Integer = lboxTaxID.SelectedIndex

        ' With a single identifier listed, it is edited even without a selection.
        If int1 = 1 Then int2 = 0
        If int2 = -1 Then
            MessageBox.Show("No entry selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' cntTaxID is 1-based, so list index int2 maps to Item(int2 + 1).
        contactInfo = CType(cntTaxID.Item(int2 + 1), ContactInfo)
        contactDialog = New frmContact(contactInfo, 2)
        contactDialog.ShowDialog()
        If contactDialog.getUpdated() Then
            contactInfo = contactDialog.getConInfo
            ' Adding before int2 + 1 and removing int2 + 2 replaces the contact in place; the list
            ' line is replaced the same way below.
            cntTaxID.Add(contactInfo, Nothing, int2 + 1)
            cntTaxID.Remove(int2 + 2)
            If contactInfo.PrimaryPerson Then
                lboxTaxID.Items.Insert(int2, contactInfo.Person)
            Else
                lboxTaxID.Items.Insert(int2, contactInfo.Organization)
            End If
            lboxTaxID.Items.RemoveAt(int2 + 1)
        End If

        btnEditTaxID.Enabled = False
        btnDelTaxID.Enabled = False
    End Sub

    ' ------------------------
    Private Sub btnDelTaxID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTaxID.Click
        Dim int1 As Integer = 0

        int1 = lboxTaxID.SelectedIndex
        If int1 = -1 Then
            MessageBox.Show("No entry selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The Collection index is one higher than the list index for the same identifier.
        cntTaxID.Remove(int1 + 1)
        lboxTaxID.Items.RemoveAt(int1)

        btnEditTaxID.Enabled = False
        btnDelTaxID.Enabled = False
    End Sub

    ' ------------------------
    Private Sub lboxTaxID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxTaxID.SelectedIndexChanged
        If lboxTaxID.SelectedItems.Count > 0 Then
            btnEditTaxID.Enabled = True
            btnDelTaxID.Enabled = True
        Else
            btnEditTaxID.Enabled = False
            btnDelTaxID.Enabled = False
        End If
    End Sub

    ' ------------------------
    Private Sub btnAddVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddVoucher.Click
        Dim contactInfo As ContactInfo
        Dim strContact As String = ""
        Dim voucherDialog As frmVouchers
        Dim specimen As String = ""

        contactInfo = New ContactInfo
        voucherDialog = New frmVouchers(specimen, contactInfo, 1)
        voucherDialog.ShowDialog()
        If voucherDialog.getUpdated Then
            contactInfo = voucherDialog.getVCon
            specimen = voucherDialog.getVoucher
            sVSpecimen.Add(specimen)
            cntVouchers.Add(contactInfo, Nothing, Nothing)
            strContact = "specimen: " & Strings.Left(specimen, 50)
            lboxVouchers.Items.Add(strContact)
            If contactInfo.PrimaryPerson Then
                strContact = "  repository: " & contactInfo.Person
            Else
                strContact = "  repository: " & contactInfo.Organization
            End If
            lboxVouchers.Items.Add(strContact)

        End If
    End Sub

    ' ------------------------
    Private Sub btnEditVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditVoucher.Click
        Dim voucherDialog As frmVouchers
        Dim int1 As Integer = lboxVouchers.Items.Count
        Dim int2 As Integer = lboxVouchers.SelectedIndex
        Dim strVoucher As String = ""
        Dim strContact As String = ""
        Dim vConInfo As ContactInfo

        ' With a single list line, the first entry is edited even without a selection.
        If int1 = 1 Then int2 = 0
        If int2 = -1 Then
            MessageBox.Show("No entry selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        int2 = CInt((int2 / 2) - 0.05)
        vConInfo = CType(cntVouchers.Item(int2 + 1), ContactInfo)
        strVoucher = sVSpecimen(int2)
        voucherDialog = New frmVouchers(strVoucher, vConInfo, 2)
        voucherDialog.ShowDialog()

        If voucherDialog.getUpdated Then
            vConInfo = voucherDialog.getVCon
            strVoucher = voucherDialog.getVoucher
            ' sVSpecimen is 0-based and cntVouchers 1-based; both replace entry int2 by inserting
            ' the new value and removing the shifted old one.
            sVSpecimen.Insert(int2, strVoucher)
            sVSpecimen.RemoveAt(int2 + 1)
            cntVouchers.Add(vConInfo, Nothing, int2 + 1)
            cntVouchers.Remove(int2 + 2)

            ' Line index of the entry's specimen line; the new pair goes in ahead of the old pair,
            ' which is then removed from int2 + 2 twice.
            int2 = 2 * int2
            strContact = "specimen: " & Strings.Left(strVoucher, 50)
            lboxVouchers.Items.Insert(int2, strContact)
            If vConInfo.PrimaryPerson Then
                strContact = "  repository: " & vConInfo.Person
            Else
                strContact = "  repository: " & vConInfo.Organization
            End If
            lboxVouchers.Items.Insert(int2 + 1, strContact)
            lboxVouchers.Items.RemoveAt(int2 + 2)
            lboxVouchers.Items.RemoveAt(int2 + 2)

        End If

        btnEditVoucher.Enabled = False
        btnDelVoucher.Enabled = False
    End Sub

    ' ------------------------
    Private Sub btnDelVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelVoucher.Click
        Dim int1 As Integer = 0

        int1 = lboxVouchers.SelectedIndex
        If int1 = -1 Then
            MessageBox.Show("No entry selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        int1 = CInt((int1 / 2) - 0.05)
        sVSpecimen.RemoveAt(int1)
        cntVouchers.Remove(int1 + 1)
        int1 = 2 * int1
        ' After the specimen line is removed, the repository line moves into the same index, so
        ' both go with one index.
        lboxVouchers.Items.RemoveAt(int1)
        lboxVouchers.Items.RemoveAt(int1)

        btnEditVoucher.Enabled = False
        btnDelVoucher.Enabled = False
    End Sub

    ' ------------------------
    Private Sub lboxVouchers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxVouchers.SelectedIndexChanged
        If lboxVouchers.SelectedItems.Count > 0 Then
            btnEditVoucher.Enabled = True
            btnDelVoucher.Enabled = True
        Else
            btnEditVoucher.Enabled = False
            btnDelVoucher.Enabled = False
        End If
    End Sub

    ' ------------------------
    Private Sub txtTaxCover_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxCover.Leave
        editXMLFile()
    End Sub

    ' ------------------------
    Private Sub txtTaxProc_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxProc.Leave
        editXMLFile()
    End Sub

    ' ------------------------
    Private Sub txtTaxComplete_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxComplete.Leave
        editXMLFile()
    End Sub

    ' ------------------------
    Private Sub frmTabTaxonomy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        editXMLFile()
    End Sub

    ' ------------------------
    Public Sub editXMLFile()
        'remove all existing taxonomy elements
        editNode.Remove("/metadata/idinfo/taxonomy", "keywtax")
        ' All taxonomy elements are removed before being added again from the shared lists, so the
        ' metadata reflects the lists as they stand and no entry is written twice by repeated
        ' calls.
        editNode.Remove("/metadata/idinfo/taxonomy/taxonsys", "classsys")
        editNode.Remove("/metadata/idinfo/taxonomy/taxonsys", "idref")
        editNode.Remove("/metadata/idinfo/taxonomy/taxonsys", "ider")
        editNode.Remove("/metadata/idinfo/taxonomy/taxonsys", "taxonpro")
        editNode.Remove("/metadata/idinfo/taxonomy/taxonsys", "taxoncom")
        editNode.Remove("/metadata/idinfo/taxonomy/taxonsys", "vouchers")

        'add all keywtax
        For i As Integer = sTaxKeywords.Count To 1 Step -1
            ' The loop runs from the last keyword set to the first; i - 1 addresses the 0-based
            ' StringCollection.
            Dim sValue As String = ""
            ' Piece 0 is the thesaurus and piece 1 the keywords. Example: "thes£oak" CR LF "pine"
            ' is written as taxonkt "thes" with taxonkey "oak" and taxonkey "pine".
            Dim sTax As String() = sTaxKeywords.Item(i - 1).Split(CChar(sPdelim))
            Dim sTaxKey As String()
            Dim b As Integer
            ' Escape turns <, >, &, quotes and apostrophes into entities, so typed text cannot
            ' break the markup that sValue is built from.
            sValue = sValue & "<taxonkt>" & System.Security.SecurityElement.Escape(sTax(0)) & "</taxonkt>"
            ' The keywords split on the line feed, which ends a typed line with either line end;
            ' Trim below removes a leftover carriage return. "a" CR LF "b" splits into "a" CR and
            ' "b" and is written as a and b.
            sTaxKey = sTax(1).Trim.Split(CChar(vbLf))
            For b = 0 To sTaxKey.GetUpperBound(0)
                sValue = sValue & "<taxonkey>" & System.Security.SecurityElement.Escape(sTaxKey(b).Trim) & "</taxonkey>"
            Next
            ' Each set becomes one keywtax element whose content is the markup assembled above.
            editNode.Add("/metadata/idinfo/taxonomy", "keywtax", "keywtax", sValue)
        Next

        'add all vouchers
        For i As Integer = cntVouchers.Count To 1 Step -1
            ' Entry i reads cntVouchers.Item(i) (1-based) and sVSpecimen.Item(i - 1) (0-based),
            ' the same voucher in both lists.
            Dim sValue As String = ""
            sValue = sValue & "<specimen>" & System.Security.SecurityElement.Escape(sVSpecimen.Item(i - 1)) & "</specimen>"
            sValue = sValue & "<reposit>"
            ' The repository contact markup comes from editNode and is placed inside reposit
            ' without further escaping.
            sValue = sValue & editNode.createContactInfo(CType(cntVouchers.Item(i), ContactInfo))
            sValue = sValue & "</reposit>"
            editNode.Add("/metadata/idinfo/taxonomy/taxonsys", "vouchers", "vouchers", sValue)
        Next

        'add taxoncom
        editNode.Add("/metadata/idinfo/taxonomy/taxonsys", "taxoncom", "taxoncom", txtTaxComplete.Text.Trim)

        'add taxonpro
        editNode.Add("/metadata/idinfo/taxonomy/taxonsys", "taxonpro", "taxonpro", txtTaxProc.Text.Trim)

        'add all ider
        For i As Integer = cntTaxID.Count To 1 Step -1
            ' Each identifier contact is written as one ider element, taken from last to first
            ' like the other lists.
            editNode.Add("/metadata/idinfo/taxonomy/taxonsys", "ider", "ider", editNode.createContactInfo(CType(cntTaxID.Item(i), ContactInfo)))
        Next

        'add all idref
        For i As Integer = citeTaxIDRef.Count To 1 Step -1
            ' The same i reads the citation, its flag and the second citation from the three
            ' parallel Collections.
            editNode.Add("/metadata/idinfo/taxonomy/taxonsys", "idref", "idref", editNode.createCiteInfo(CType(citeTaxIDRef.Item(i), CiteInfo), CBool(boolTaxIDRef.Item(i)), CType(citeTaxIDRefLWC.Item(i), CiteInfo)))
        Next

        'add all classsys
        For i As Integer = citeTaxSys.Count To 1 Step -1
            Dim sValue As String = ""
            ' Each classification system becomes a classcit holding the citation markup, followed
            ' by classmod holding the escaped modification text.
            sValue = sValue & "<classcit>"
            sValue = sValue & editNode.createCiteInfo(CType(citeTaxSys.Item(i), CiteInfo), CBool(boolTaxSys.Item(i)), CType(citeTaxSysLWC.Item(i), CiteInfo))
            sValue = sValue & "</classcit>"
            ' sTaxSysMods is 0-based, so entry i of the 1-based Collections pairs with index i -
            ' 1.
            sValue = sValue & "<classmod>" & System.Security.SecurityElement.Escape(sTaxSysMods.Item(i - 1)) & "</classmod>"
            editNode.Add("/metadata/idinfo/taxonomy/taxonsys", "classsys", "classsys", sValue)
        Next

        'remove all taxoncl if necessary
        editNode.Remove("/metadata/idinfo/taxonomy", "taxoncl")
        'add taxoncl
        Dim x As String = xmlTaxonClass.InnerXml()
        ' Strips the root tags. "<taxoncl>" is 9 characters and "</taxoncl>" is 10, so only the
        ' root's children remain. Example: "<taxoncl><taxonrn>Kingdom</taxonrn></taxoncl>" becomes
        ' "<taxonrn>Kingdom</taxonrn>". This holds only while the root serializes with no
        ' attributes, declaration or surrounding nodes. An empty document gives "", and nothing is
        ' added.
        If x <> "" Then
            x = x.Substring(9)
            x = x.Substring(0, x.Length - 10)
            editNode.Add("/metadata/idinfo/taxonomy", "/taxonsys", "taxoncl", x)
        End If

        'edit taxongen
        editNode.Edit("/metadata/idinfo/taxonomy/taxongen", txtTaxCover.Text.Trim)
    End Sub

    ''' <summary>
    ''' Opens the help dialog on the "Taxonomy" topic and waits until it is closed.
    ''' </summary>
    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dlg As New dialog_help("Taxonomy")
        dlg.ShowDialog()
    End Sub

End Class
