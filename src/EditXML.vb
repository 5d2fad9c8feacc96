' Edits the XML document held on frmMain. Edit, Add and Remove each find nodes by XPath, change
' the tree, save the whole document to frmMain.strFileToSave and then mark it modified through
' Edited. Extract gathers the inner markup of matching nodes under a new root element. The create
' functions build XML fragments as strings by concatenation from citation, date, geologic age and
' contact objects, and createGeoTimeInfo nests createCiteInfo output. Add parses its value as
' markup, so such fragments can be inserted as child elements.
Imports System.Windows.Forms.Application
Imports System.Xml

Public Class EditXML
    ''' <summary>
    ''' Shared, so every instance splits stored address strings on the same character in
    ''' createContactInfo; changing it changes how existing address strings are read.
    ''' </summary>
    Public Shared sPdelim As String = "£" 'Parsing delimit character
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Replaces all content of the first node matching the XPath with plain text, so any child
    ''' elements it had are dropped and markup characters in nodeValue are stored escaped. If
    ''' nothing matches, xNode is Nothing and the assignment throws before anything is saved.
    ''' </summary>
    Public Sub Edit(ByVal node2edit As String, _
            ByVal nodeValue As String)
        Dim xNode As XmlNode
        xNode = frmMain.xmlDoc.SelectSingleNode(node2edit)
        xNode.InnerText = nodeValue 'Set xNode to inner value
        ' The file is written on every edit, and the flag is set only after the save, so a save
        ' that throws leaves the modified flag as it was.
        frmMain.xmlDoc.Save(frmMain.strFileToSave)
        Edited()

    End Sub
    ''' <summary>
    ''' node2addafter is appended to node2add to form the XPath of the sibling to insert after, e.g.
    ''' "/a/b" plus "/c" selects "/a/b/c". If that sibling is not found, xNode2 is Nothing and
    ''' InsertAfter places the new element first among the parent's children.
    ''' </summary>
    Public Sub Add(ByVal node2add As String, _
            ByVal node2addafter As String, _
            ByVal nodeName As String, _
            ByVal nodevalue As String)
        Dim xnode, xNode2 As XmlNode
        Dim xElem As XmlElement
        xnode = frmMain.xmlDoc.SelectSingleNode(node2add) 'node to add a node under
        xNode2 = frmMain.xmlDoc.SelectSingleNode(node2add + node2addafter) 'node after which to add the node
        xElem = frmMain.xmlDoc.CreateElement(nodeName) 'node to be added
        ' InnerXml parses the value as markup, so it may hold child elements such as
        ' createCiteInfo output. A & that starts no predefined or numeric reference, and a < that
        ' starts no element closed later in the value nor closes one opened before it, are typed
        ' text, and are escaped first.
        xElem.InnerXml = System.Text.RegularExpressions.Regex.Replace(System.Text.RegularExpressions.Regex.Replace(nodevalue, "&(?!(amp|lt|gt|quot|apos|#\d+|#x[0-9a-fA-F]+);)", "&amp;"), "<(?!(?<n>[A-Za-z_][\w.-]*)>[\s\S]*</\k<n>>)(?!/(?<c>[A-Za-z_][\w.-]*)>(?<=<\k<c>>[\s\S]*))", "&lt;") 'value of node to be added

        'add new node
        xnode.InsertAfter(xElem, xNode2) 'insert (add) new node name and nodevalue inside node
        frmMain.xmlDoc.Save(frmMain.strFileToSave)
        Edited()

    End Sub
    ''' <summary>
    ''' Deletes each direct child of the first node matching node2removeFrom whose Name equals
    ''' nodes2remove; descendants deeper down with the same name are kept, and a missing parent
    ''' makes the loop throw.
    ''' </summary>
    Public Sub Remove(ByVal node2removeFrom As String, _
            ByVal nodes2remove As String)
        Dim iNode As XmlNode
        iNode = frmMain.xmlDoc.SelectSingleNode(node2removeFrom)
        Dim i As Integer
        ' Counts down because RemoveChild shifts later children to lower indexes. With children a,
        ' b, a and nodes2remove "a": i = 3 removes item 2, i = 2 keeps b, and i = 1 removes item
        ' 0. Counting up would skip the child after each removal.
        For i = iNode.ChildNodes.Count To 1 Step -1
            If iNode.ChildNodes.Item(i - 1).Name = nodes2remove Then _
                iNode.RemoveChild(iNode.ChildNodes.Item(i - 1))
        Next
        frmMain.xmlDoc.Save(frmMain.strFileToSave)
        Edited()
    End Sub
    ''' <summary>
    ''' Concatenates the InnerXml of every node matching pathName, taking them from last to first,
    ''' so document order is reversed: matches A then B give B's content followed by A's. Only inner
    ''' markup is kept, so the matched nodes' own tags are lost. With no matches the result is just
    ''' an empty &lt;rootName&gt;&lt;/rootName&gt; pair.
    ''' </summary>
    Public Function Extract(ByVal pathName As String, _
            ByVal rootName As String) As String
        Dim sExtractName As String = "" 'text value from a selected XmlNode
        Dim sXsl, sXsl2, sXslFloc, isXml As String
        Dim nNodes As XmlNodeList
        nNodes = frmMain.xmlDoc.SelectNodes(pathName)
        'Put nodes into nodelist and save as document
        Dim i As Integer
        For i = (nNodes.Count - 1) To 0 Step -1
            sExtractName &= nNodes(i).InnerXml
        Next

        sXsl = "<?xml-stylesheet href="
        sXsl2 = " type='text/xsl'?>"
        sXslFloc = "'file:///" & Application.StartupPath & "\NBII_classic.xsl'"
        isXml = ""
        isXml &= "<" & rootName & ">"
        isXml += sExtractName
        isXml &= "</" & rootName & ">"

        Extract = isXml
    End Function
#Region "File Changed Flag"
    ''' <summary>
    ''' Edit, Add and Remove each call this after a successful save; NotEdited is the only member
    ''' here that clears the flag.
    ''' </summary>
    Public Sub Edited()
        frmMain.isFileModified = True
    End Sub
    Public Sub NotEdited()
        frmMain.isFileModified = False
    End Sub
#End Region
#Region "Create XML Strings"
    ''' <summary>
    ''' Builds one citeinfo element by plain concatenation: values go in unescaped, and an empty
    ''' property still yields its empty tag pair. When boolLWC is True, citation2 is written as a
    ''' nested citeinfo inside lworkcit, before the outer closing tag. Otherwise citation2 is never
    ''' read and may be Nothing.
    ''' </summary>
    Public Function createCiteInfo(ByVal citation As CiteInfo, ByVal boolLWC As Boolean, ByVal citation2 As CiteInfo) As String
        Dim sNewCitation As String = ""
        sNewCitation &= "<citeinfo><origin>" & citation.Author & "</origin>"
        sNewCitation &= "<pubdate>" & citation.PubDate & "</pubdate>"
        sNewCitation &= "<pubtime>" & citation.PubTime & "</pubtime>"
        sNewCitation &= "<title>" & citation.Title & "</title><edition>" & citation.Edition & "</edition>"
        sNewCitation &= "<geoform>" & citation.Geoform & "</geoform>"
        sNewCitation &= "<serinfo><sername>" & citation.SerialName & "</sername><issue>" & citation.Issue & "</issue></serinfo>"
        sNewCitation &= "<pubinfo><pubplace>" & citation.PubPlace & "</pubplace>"
        sNewCitation &= "<publish>" & citation.Publisher & "</publish></pubinfo>"
        sNewCitation &= "<othercit>" & citation.OtherCit & "</othercit>"
        sNewCitation &= "<onlink>" & citation.URLink & "</onlink>"

        'If LWC then write out
        If boolLWC = True Then
            sNewCitation &= "<lworkcit><citeinfo>"
            sNewCitation &= "<origin>" & citation2.Author & "</origin>"
            sNewCitation &= "<pubdate>" & citation2.PubDate & "</pubdate>"
            sNewCitation &= "<pubtime>" & citation2.PubTime & "</pubtime>"
            sNewCitation &= "<title>" & citation2.Title & "</title><edition>" & citation2.Edition & "</edition>"
            sNewCitation &= "<geoform>" & citation2.Geoform & "</geoform>"
            sNewCitation &= "<serinfo><sername>" & citation2.SerialName & "</sername><issue>" & citation2.Issue & "</issue></serinfo>"
            sNewCitation &= "<pubinfo><pubplace>" & citation2.PubPlace & "</pubplace>"
            sNewCitation &= "<publish>" & citation2.Publisher & "</publish></pubinfo>"
            sNewCitation &= "<othercit>" & citation2.OtherCit & "</othercit>"
            sNewCitation &= "<onlink>" & citation2.URLink & "</onlink>"
            sNewCitation &= "</citeinfo></lworkcit>"
        End If
        sNewCitation &= "</citeinfo>"
        Return sNewCitation
    End Function
    ''' <summary>
    ''' Both flags True means multiple dates, and every SngDateTime in the collection becomes a
    ''' sngdate under mdattim. Single alone reads only item 1. Range alone reads items 1 and 2 as
    ''' begin and end. Both False returns an empty string. Collection indexes start at 1, and a
    ''' collection shorter than the chosen case needs makes Item throw.
    ''' </summary>
    Public Function createTimeInfo(ByVal timeValues As Collection, ByVal boolSingle As Boolean, ByVal boolRange As Boolean) As String
        Dim sNewTime As String = ""
        Dim i As Integer
        If boolSingle = True And boolRange = True Then 'multiple times
            Dim oDateTime As SngDateTime
            sNewTime &= "<timeinfo><mdattim>"
            For i = 1 To timeValues.Count
                oDateTime = timeValues.Item(i)
                sNewTime += "<sngdate><caldate>" & oDateTime.SngDate & "</caldate>"
                sNewTime += "<time>" & oDateTime.TimeOfDay & "</time></sngdate>"
            Next
            sNewTime &= "</mdattim></timeinfo>"
        ElseIf boolSingle = True Then 'single time
            Dim oDateTime As SngDateTime = timeValues.Item(1)
            sNewTime += "<timeinfo><sngdate><caldate>" & oDateTime.SngDate & "</caldate>"
            sNewTime += "<time>" & oDateTime.TimeOfDay & "</time></sngdate></timeinfo>"
        ElseIf boolRange = True Then 'range of times
            Dim oDateTimeBeg As SngDateTime = timeValues.Item(1)
            Dim oDateTimeEnd As SngDateTime = timeValues.Item(2)
            sNewTime += "<timeinfo><rngdates><begdate>" & oDateTimeBeg.SngDate & "</begdate>"
            sNewTime += "<begtime>" & oDateTimeBeg.TimeOfDay & "</begtime>"
            sNewTime += "<enddate>" & oDateTimeEnd.SngDate & "</enddate>"
            sNewTime += "<endtime>" & oDateTimeEnd.TimeOfDay & "</endtime></rngdates></timeinfo>"
        End If
        Return sNewTime
    End Function
    ''' <summary>
    ''' Follows the same three cases and flag rules as createTimeInfo, but each entry is a GeolAge
    ''' written as geolage with scale, estimate, uncertainty, explanation and its citations. A range
    ''' puts item 1 in beggeol and item 2 in endgeol.
    ''' </summary>
    Public Function createGeoTimeInfo(ByVal timeValues As Collection, ByVal boolSingle As Boolean, ByVal boolRange As Boolean) As String
        Dim sNewGeol As String = ""
        Dim i, j, k As Integer
        If boolSingle = True And boolRange = True Then 'multiple times
            Dim oGeolage As GeolAge
            sNewGeol &= "<timeinfo><mdattim>"
            For i = 1 To timeValues.Count
                oGeolage = timeValues.Item(i)
                sNewGeol &= "<sngdate><geolage><geolscal>" & oGeolage.TimeScale & "</geolscal>"
                sNewGeol &= "<geolest>" & oGeolage.Estim & "</geolest><geolun>"
                sNewGeol &= oGeolage.Uncert & "</geolun><geolexpl>" & oGeolage.Explain & "</geolexpl><geolcit>"
                ' Each citation's larger work flag and larger work citation are fetched with the
                ' same index j.
                For j = 1 To oGeolage.GCiteCount
                    sNewGeol &= createCiteInfo(oGeolage.GCiteFetch(j), oGeolage.GCbFetchLWC(j), oGeolage.GCiteFetchLWC(j))
                Next
                sNewGeol &= "</geolcit></geolage></sngdate>"
            Next
            sNewGeol &= "</mdattim></timeinfo>"
        ElseIf boolSingle = True Then 'single time
            Dim oGeolage As GeolAge = timeValues.Item(1)
            sNewGeol &= "<timeinfo><sngdate><geolage><geolscal>" & oGeolage.TimeScale & "</geolscal>"
            sNewGeol &= "<geolest>" & oGeolage.Estim & "</geolest><geolun>"
            sNewGeol &= oGeolage.Uncert & "</geolun><geolexpl>" & oGeolage.Explain & "</geolexpl><geolcit>"
            ' Zero citations leave an empty geolcit pair.
            For j = 1 To oGeolage.GCiteCount
                sNewGeol &= createCiteInfo(oGeolage.GCiteFetch(j), oGeolage.GCbFetchLWC(j), oGeolage.GCiteFetchLWC(j))
            Next
            sNewGeol &= "</geolcit></geolage></sngdate></timeinfo>"
        ElseIf boolRange = True Then 'range of times
            Dim oGeolBeg As GeolAge = timeValues.Item(1)
            Dim oGeolEnd As GeolAge = timeValues.Item(2)
            sNewGeol &= "<timeinfo><rngdates><beggeol><geolage><geolscal>" & oGeolBeg.TimeScale & "</geolscal>"
            sNewGeol &= "<geolest>" & oGeolBeg.Estim & "</geolest><geolun>"
            sNewGeol &= oGeolBeg.Uncert & "</geolun><geolexpl>" & oGeolBeg.Explain & "</geolexpl><geolcit>"
            For j = 1 To oGeolBeg.GCiteCount
                sNewGeol &= createCiteInfo(oGeolBeg.GCiteFetch(j), oGeolBeg.GCbFetchLWC(j), oGeolBeg.GCiteFetchLWC(j))
            Next
            sNewGeol &= "</geolcit></geolage></beggeol>"
            sNewGeol &= "<endgeol><geolage><geolscal>" & oGeolEnd.TimeScale & "</geolscal>"
            sNewGeol &= "<geolest>" & oGeolEnd.Estim & "</geolest><geolun>"
            sNewGeol &= oGeolEnd.Uncert & "</geolun><geolexpl>" & oGeolEnd.Explain & "</geolexpl><geolcit>"
            For k = 1 To oGeolEnd.GCiteCount
                sNewGeol &= createCiteInfo(oGeolEnd.GCiteFetch(k), oGeolEnd.GCbFetchLWC(k), oGeolEnd.GCiteFetchLWC(k))
            Next
            sNewGeol &= "</geolcit></geolage></endgeol>"
            sNewGeol &= "</rngdates></timeinfo>"
        End If
        Return sNewGeol
    End Function
    ''' <summary>
    ''' PrimaryPerson picks the wrapper, cntperp or cntorgp, and the same test picks the closing
    ''' tag, so the pair always matches. Person and organization are written inside the wrapper in
    ''' either case, even when one of them is empty.
    ''' </summary>
    Public Function createContactInfo(ByVal objDataContact As ContactInfo) As String
        Dim sContact As String = ""
        sContact += "<cntinfo>"
        If objDataContact.PrimaryPerson = True Then
            sContact += "<cntperp>" 'person
        Else
            sContact += "<cntorgp>" 'organization
        End If
        sContact += "<cntper>" & objDataContact.Person & "</cntper><cntorg>" & objDataContact.Organization & "</cntorg>"
        If objDataContact.PrimaryPerson = True Then
            sContact += "</cntperp>" 'person
        Else
            sContact += "</cntorgp>" 'organization
        End If
        sContact += "<cntpos>" & objDataContact.Position & "</cntpos>"
        'Separte the addresses into fields by the splitter character
        Dim i As Integer
        Dim strDataArray As String()
        ' AddrFetch is indexed from 0 while the loop counts from 1. Each stored address is one
        ' string of fields joined by sPdelim, read as type, address, city, state, postal and
        ' country. "a£b£c£d£e£f" gives six elements. Fewer than six fields makes the array index
        ' throw, and extra fields are ignored.
        For i = 1 To objDataContact.AddrCount 'initiate parse data string
            strDataArray = objDataContact.AddrFetch(i - 1).Split(CChar(sPdelim)) 'make string into array of strings
            sContact &= "<cntaddr>" 'initiate address
            sContact &= "<addrtype>" & strDataArray(0) & "</addrtype>" 'address type
            sContact &= "<address>" & strDataArray(1) & "</address>" 'address
            sContact &= "<city>" & strDataArray(2) & "</city>" 'city
            sContact &= "<state>" & strDataArray(3) & "</state>" 'state
            sContact &= "<postal>" & strDataArray(4) & "</postal>" 'postal
            sContact &= "<country>" & strDataArray(5) & "</country>" 'country
            sContact &= "</cntaddr>" 'end address
        Next
        ' Phone, email, hours and instructions follow all the addresses, each written even when
        ' empty.
        sContact += "<cntvoice>" & objDataContact.VoiceTel & "</cntvoice>"
        sContact += "<cnttdd>" & objDataContact.TDDtel & "</cnttdd>"
        sContact += "<cntfax>" & objDataContact.FaxTel & "</cntfax>"
        sContact += "<cntemail>" & objDataContact.Email & "</cntemail>"
        sContact += "<hours>" & objDataContact.Hours & "</hours>"
        sContact += "<cntinst>" & objDataContact.Instructions & "</cntinst></cntinfo>"
        Return sContact

    End Function
#End Region


End Class
