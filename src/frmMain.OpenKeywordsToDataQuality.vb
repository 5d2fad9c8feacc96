' Parses one XML fragment per metadata section into the editor: keywords, taxonomy, browse
' graphic, security, cross-reference, analytical tool and data quality. Each method takes its
' section as XML text and loads it into its own XmlDocument; openDQ takes an already loaded
' document. It then selects elements by absolute XPath, trims their text, writes a display form to
' an f13–f25 control and appends a stored form to a list on the matching frmTab object. Nested
' pieces travel as OuterXml strings that are parsed again by the next method: openIDtaxonomy feeds
' openIDtaxsys and openIDtaxclass, openIDtaxclass recurses through openIDtaxon, and citations and
' contacts go to openCite and openContact. The shown code only ever appends to the listboxes and
' lists, so loading a section twice adds its entries twice.
Option Strict Off
Option Explicit On


Imports System.Xml
Imports System.Xml.XPath
Imports System.IO


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' Create tab form objects

    ' FORM Delimiters might cause problems if inadvertently used in text.
    '   There isn't an escape character yet.


    Private Sub openIDkeywords(ByVal sKeywords As String)

        ' Reads theme, place, stratum and temporal groups from a <keywords> fragment. Each group
        ' contributes the text of its first thesaurus element and its trimmed, non-blank keywords.
        ' It shows one line per group in an f13 listbox and appends the same group to a
        ' frmTabKeywords list. The four blocks differ only in element names and targets.
        Dim iKey, iTheme, iPlace, iStratum, iTemporal, iMax As Integer
        Dim xmlDocument As New XmlDocument
        Dim sDescript, sKey, sItem, sKeyTheme, sKeyPlace, sOut As String
        Dim xmlList, xmlKeyList As XmlNodeList

        sDescript = ""
        sKey = ""
        sItem = ""
        sKeyTheme = ""
        sKeyPlace = ""
        iKey = 0
        iTheme = 0
        iPlace = 0
        iStratum = 0
        iTemporal = 0
        ' LoadXml raises an XmlException on malformed text and nothing here catches it, so a bad
        ' fragment stops the method before any group is added.
        xmlDocument.LoadXml(sKeywords)

        'Themekey Themekt combos, then
        xmlList = xmlDocument.SelectNodes("/keywords/theme")
        iMax = xmlList.Count
        If iMax > 0 Then
            For iTheme = 0 To iMax - 1
                sDescript = ""
                sKey = ""
                xmlKeyList = xmlList(iTheme).SelectNodes("themekt")
                If xmlKeyList.Count > 0 Then
                    ' Only the first themekt is read; any further thesaurus elements in the same
                    ' theme are ignored.
                    sDescript = xmlKeyList(0).InnerText
                End If
                xmlKeyList = xmlList(iTheme).SelectNodes("themekey")
                If xmlKeyList.Count > 0 Then
                    iKey = xmlKeyList.Count
                    sKey = ""
                    ' The bound iKey - 1 is evaluated once, while iKey still holds the node count,
                    ' before the loop variable resets iKey to 0; with 3 themekey nodes the loop
                    ' runs 0 to 2.
                    For iKey = 0 To iKey - 1
                        sItem = xmlKeyList(iKey).InnerText
                        sItem = sItem.Trim
                        If sItem <> "" Then
                            ' Every kept keyword is followed by sKdelim, so the string ends with a
                            ' trailing delimiter. Blank keywords are dropped: 'a', ' ', 'b' gives
                            ' a, sKdelim, b, sKdelim.
                            sKey = sKey & sItem & sKdelim
                        End If
                    Next
                End If
                ' A group that has keywords but no thesaurus still gets listed, with "None" as its
                ' thesaurus name.
                If (sKey <> "") And (sDescript = "") Then sDescript = "None"
                ' A group with no non-blank keyword is skipped even when it names a thesaurus;
                ' jumping to the label at the end of the loop body acts as a Continue.
                If (sKey = "") Or (sDescript = "") Then GoTo nextTheme
                sOut = "thesaurus: " & sDescript & "   keywords: " & sKey
                ' Each delimiter becomes "; ", so keywords a and b display as "thesaurus: T
                ' keywords: a; b; ", trailing separator included.
                sOut = sOut.Replace(sKdelim, "; ")
                f13.lboxKTheme.Items.Add(sOut)
                ' The stored form is the thesaurus, sPdelim, then the raw sKdelim-joined keywords.
                ' The listbox line and the list entry are added together, so a group has the same
                ' index in both.
                sDescript = sDescript & sPdelim & sKey
                frmTabKeywords.sKeyTheme.Add(sDescript)
nextTheme:
            Next
        End If

        ' Place groups repeat the theme logic with placekt/placekey, filling lboxKPlace and
        ' sKeyPlace.
        xmlList = xmlDocument.SelectNodes("/keywords/place")
        iMax = xmlList.Count
        If iMax > 0 Then
            For iPlace = 0 To iMax - 1
                sDescript = ""
                sKey = ""
                xmlKeyList = xmlList(iPlace).SelectNodes("placekt")
                If xmlKeyList.Count > 0 Then
                    sDescript = xmlKeyList(0).InnerText
                End If
                xmlKeyList = xmlList(iPlace).SelectNodes("placekey")
                If xmlKeyList.Count > 0 Then
                    iKey = xmlKeyList.Count
                    sKey = ""
                    For iKey = 0 To iKey - 1
                        sItem = xmlKeyList(iKey).InnerText
                        sItem = sItem.Trim
                        If sItem <> "" Then
                            sKey = sKey & sItem & sKdelim
                        End If
                    Next
                End If
                If (sKey <> "") And (sDescript = "") Then sDescript = "None"
                If (sKey = "") Or (sDescript = "") Then GoTo nextPlace
                sOut = "thesaurus: " & sDescript & "   keywords: " & sKey
                sOut = sOut.Replace(sKdelim, "; ")
                f13.lboxKPlace.Items.Add(sOut)
                sDescript = sDescript & sPdelim & sKey
                frmTabKeywords.sKeyPlace.Add(sDescript)
nextPlace:
            Next
        End If

        ' Stratum groups use stratkt/stratkey and fill lboxKStratum and sKeyStratum.
        xmlList = xmlDocument.SelectNodes("/keywords/stratum")
        iMax = xmlList.Count
        If iMax > 0 Then
            For iStratum = 0 To iMax - 1
                sDescript = ""
                sKey = ""
                xmlKeyList = xmlList(iStratum).SelectNodes("stratkt")
                If xmlKeyList.Count > 0 Then
                    sDescript = xmlKeyList(0).InnerText
                End If
                xmlKeyList = xmlList(iStratum).SelectNodes("stratkey")
                If xmlKeyList.Count > 0 Then
                    iKey = xmlKeyList.Count
                    sKey = ""
                    For iKey = 0 To iKey - 1
                        sItem = xmlKeyList(iKey).InnerText
                        sItem = sItem.Trim
                        If sItem <> "" Then
                            sKey = sKey & sItem & sKdelim
                        End If
                    Next
                End If
                If (sKey <> "") And (sDescript = "") Then sDescript = "None"
                If (sKey = "") Or (sDescript = "") Then GoTo nextStratum
                sOut = "thesaurus: " & sDescript & "   keywords: " & sKey
                sOut = sOut.Replace(sKdelim, "; ")
                f13.lboxKStratum.Items.Add(sOut)
                sDescript = sDescript & sPdelim & sKey
                frmTabKeywords.sKeyStratum.Add(sDescript)
nextStratum:
            Next
        End If

        ' Temporal groups use tempkt/tempkey and fill lboxKTemporal and sKeyTemporal.
        xmlList = xmlDocument.SelectNodes("/keywords/temporal")
        iMax = xmlList.Count
        If iMax > 0 Then
            For iTemporal = 0 To iMax - 1
                sDescript = ""
                sKey = ""
                xmlKeyList = xmlList(iTemporal).SelectNodes("tempkt")
                If xmlKeyList.Count > 0 Then
                    sDescript = xmlKeyList(0).InnerText
                End If
                xmlKeyList = xmlList(iTemporal).SelectNodes("tempkey")
                If xmlKeyList.Count > 0 Then
                    iKey = xmlKeyList.Count
                    sKey = ""
                    For iKey = 0 To iKey - 1
                        sItem = xmlKeyList(iKey).InnerText
                        sItem = sItem.Trim
                        If sItem <> "" Then
                            sKey = sKey & sItem & sKdelim
                        End If
                    Next
                End If
                If (sKey <> "") And (sDescript = "") Then sDescript = "None"
                If (sKey = "") Or (sDescript = "") Then GoTo nextTemp
                sOut = "thesaurus: " & sDescript & "   keywords: " & sKey
                sOut = sOut.Replace(sKdelim, "; ")
                f13.lboxKTemporal.Items.Add(sOut)
                sDescript = sDescript & sPdelim & sKey
                frmTabKeywords.sKeyTemporal.Add(sDescript)
nextTemp:
            Next
        End If

    End Sub

    Private Sub openIDtaxonomy(ByVal sTaxa As String)


        ' Loads a <taxonomy> fragment. It lists the taxonomic keyword groups in f14 and
        ' frmTabTaxonomy and hands the first taxonsys to openIDtaxsys. It copies the first
        ' taxongen text into the coverage box. It keeps the first taxoncl both as an XmlDocument
        ' and, through openIDtaxclass, as a flat class list, then calls lboxLinneausBuild.
        Dim iTaxa, iKey, iTaxaSys, iTaxaClass, iMax As Integer
        Dim xmlDocument As New XmlDocument
        Dim sDescript, sKey, sItem, sTaxaSys, sTaxaClass, sOut As String
        Dim xmlList, xmlKeyList As XmlNodeList

        sDescript = ""
        sKey = ""
        sItem = ""
        sTaxaSys = ""
        sTaxaClass = ""
        iKey = 0
        iTaxa = 0
        iTaxaSys = 0
        iTaxaClass = 0
        xmlDocument.LoadXml(sTaxa)


        ' Keywords ------------------------------------------------------------------
        xmlList = xmlDocument.SelectNodes("/taxonomy/keywtax")
        iMax = xmlList.Count
        If iMax > 0 Then
            For iTaxa = 0 To iMax - 1
                sDescript = ""
                sKey = ""
                xmlKeyList = xmlList(iTaxa).SelectNodes("taxonkt")
                If xmlKeyList.Count > 0 Then
                    sDescript = xmlKeyList(0).InnerText
                End If
                ' difference from others is that keywords are listbox items
                xmlKeyList = xmlList(iTaxa).SelectNodes("taxonkey")
                If xmlKeyList.Count > 0 Then
                    iKey = xmlKeyList.Count
                    sKey = ""
                    For iKey = 0 To iKey - 1
                        sItem = xmlKeyList(iKey).InnerText
                        sItem = sItem.Trim
                        If sItem <> "" Then
                            sKey = sKey & sItem & sKdelim
                        End If
                    Next
                End If
                If (sKey <> "") And (sDescript = "") Then sDescript = "None"
                If (sKey = "") Or (sDescript = "") Then GoTo nextTaxa
                ' Unlike the other keyword lists, the display has no "thesaurus:" prefix, e.g. "T:
                ' a; b; ".
                sOut = sDescript & ":  " & sKey
                sOut = sOut.Replace(sKdelim, "; ")
                f14.lboxTaxKey.Items.Add(sOut)
                sDescript = sDescript & sPdelim & sKey
                frmTabTaxonomy.sTaxKeywords.Add(sDescript)
nextTaxa:
            Next
        End If


        ' Taxon System ------------------------------------------------------------------
        xmlList = xmlDocument.SelectNodes("/taxonomy/taxonsys")
        If xmlList.Count > 0 Then
            ' The whole taxonsys element is passed as OuterXml so openIDtaxsys can address it from
            ' its own /taxonsys root.
            sTaxaSys = xmlList(0).OuterXml
            openIDtaxsys(sTaxaSys)
        End If

        ' Taxon General Coverage  -------------------------------------------------------
        xmlList = xmlDocument.SelectNodes("/taxonomy/taxongen")
        If xmlList.Count > 0 Then
            ' InnerText joins the text of all descendants, so markup inside taxongen is flattened
            ' into one string.
            sDescript = xmlList(0).InnerText
            sDescript = sDescript.Trim
            f14.txtTaxCover.Text = sDescript
        End If


        ' Taxon Classes  ----------------------------------------------------------------
        xmlList = xmlDocument.SelectNodes("/taxonomy/taxoncl")
        If xmlList.Count > 0 Then
            sTaxaClass = xmlList(0).OuterXml
            ' necessary to build class tree:
            frmTabTaxonomy.xmlTaxonClass.LoadXml(sTaxaClass)
            ' Runs after xmlTaxonClass has been loaded, so the XML tree and the flat TaxaClasses
            ' list come from the same taxoncl element.
            openIDtaxclass(sTaxaClass)
        End If
        ' build the tree so files can be saved:
        f14.lboxLinneausBuild()

    End Sub


    Private Sub openIDtaxsys(ByVal sTaxSys As String)


        ' Fills f14 and frmTabTaxonomy from a <taxonsys> fragment. It covers classification
        ' systems, identifier references, identifiers, procedures, completeness and vouchers.
        ' Citations are reparsed in the shared xmlLinc document and decoded by openCite; contacts
        ' are decoded by openContact into xmlCont.
        Dim bPrimary, bLwc As Boolean
        Dim iTaxaSys, iIDref, iAuth, iLevel, iuMax As Integer
        Dim xmlDocument As New XmlDocument
        Dim sDescript, sKey, sItem, sTaxaSys, sTaxaMod As String
        Dim xmlList, xmlListSub As XmlNodeList
        Dim xmlCite, xmlCLwc As CiteInfo
        Dim xmlCont As ContactInfo
        Dim xmlLinc As XmlDocument

        xmlDocument.LoadXml(sTaxSys)

        sDescript = ""
        sKey = ""
        sTaxaSys = ""
        sTaxaMod = ""
        iAuth = 0
        iTaxaSys = 0
        iIDref = 0
        iuMax = 0
        iLevel = 0
        xmlLinc = New XmlDocument
        bPrimary = False
        xmlCite = New CiteInfo
        bLwc = False
        xmlCLwc = New CiteInfo
        xmlCont = New ContactInfo
        ' Taxon system -------------------------------------------------------
        xmlList = xmlDocument.SelectNodes("/taxonsys/classsys")
        iuMax = xmlList.Count
        ' Each classsys is processed only when it has a classcit/citeinfo; only the first citation
        ' of each is read.
        For iTaxaSys = 0 To iuMax - 1
            xmlCite = New CiteInfo
            bLwc = False
            xmlCLwc = New CiteInfo
            xmlListSub = xmlList(iTaxaSys).SelectNodes("classcit/citeinfo")
            iLevel = xmlListSub.Count
            If iLevel > 0 Then
                ' classification system or subsystem citation
                sTaxaSys = xmlListSub(0).OuterXml
                ' xmlLinc is reloaded with just the citation so that openCite and the lworkcit
                ' query below both work from a /citeinfo root.
                xmlLinc.LoadXml(sTaxaSys)
                openCite(xmlLinc, xmlCite, bPrimary)
                ' What happens next depends on bPrimary as it stands after openCite returns; only
                ' then is the system listed and stored.
                If bPrimary Then
                    ' add citeinfo to a plain listbox so order doesn't change
                    sItem = "cite: " & xmlCite.Author & " — " & xmlCite.Title
                    f14.lboxTaxSys.Items.Add(sItem)

                    ' little work around to keep modifications
                    xmlListSub = xmlLinc.SelectNodes("/citeinfo/lworkcit/citeinfo")
                    ' Cleared first, so a citation without lworkcit leaves bLwc False and xmlCLwc
                    ' as an empty CiteInfo.
                    bPrimary = False
                    If xmlListSub.Count > 0 Then
                        sTaxaSys = xmlListSub(0).OuterXml
                        xmlLinc.LoadXml(sTaxaSys)
                        openCite(xmlLinc, xmlCLwc, bPrimary)
                    End If
                    If bPrimary Then bLwc = True

                    ' classification modifications
                    sTaxaMod = ""
                    xmlListSub = xmlList(iTaxaSys).SelectNodes("classmod")
                    If xmlListSub.Count > 0 Then
                        sTaxaMod = xmlListSub(0).InnerText
                    End If
                    ' Strings.Left returns at most 50 characters, and shorter text whole. The cut
                    ' is for display only; sTaxSysMods keeps the full text.
                    sItem = "  modifications: " & Strings.Left(sTaxaMod, 50)
                    f14.lboxTaxSys.Items.Add(sItem)

                    ' add to taxonomy data as soon as they exist
                    frmTabTaxonomy.citeTaxSys.Add(xmlCite)
                    frmTabTaxonomy.boolTaxSys.Add(bLwc)
                    frmTabTaxonomy.citeTaxSysLWC.Add(xmlCLwc)
                    frmTabTaxonomy.sTaxSysMods.Add(sTaxaMod)
                End If
            End If  ' if this taxonomic system has a citation
        Next
        ' end of taxonomic system ----------------------------------------------

        ' Taxon identifier reference -------------------------------------------
        xmlList = xmlDocument.SelectNodes("/taxonsys/idref")
        iuMax = xmlList.Count
        ' Identifier references follow the same citation pattern, but with one listbox line and
        ' three parallel lists per entry.
        For iIDref = 0 To iuMax - 1
            xmlCite = New CiteInfo
            bLwc = False
            xmlCLwc = New CiteInfo
            xmlListSub = xmlList(iIDref).SelectNodes("citeinfo")
            iLevel = xmlListSub.Count
            If iLevel > 0 Then
                ' taxon identifier reference
                sTaxaSys = xmlListSub(0).OuterXml
                xmlLinc.LoadXml(sTaxaSys)
                openCite(xmlLinc, xmlCite, bPrimary)
                If bPrimary Then
                    ' add citeinfo to a plain listbox so order doesn't change
                    sItem = "cite: " & xmlCite.Author & " — " & xmlCite.Title
                    f14.lboxTaxIDRef.Items.Add(sItem)

                    ' little work around to keep modifications
                    xmlListSub = xmlLinc.SelectNodes("/citeinfo/lworkcit/citeinfo")
                    ' Cleared so that an identifier reference without lworkcit stores bLwc False.
                    bPrimary = False
                    If xmlListSub.Count > 0 Then
                        sTaxaSys = xmlListSub(0).OuterXml
                        xmlLinc.LoadXml(sTaxaSys)
                        openCite(xmlLinc, xmlCLwc, bPrimary)
                    End If
                    If bPrimary Then bLwc = True

                    ' add to taxonomy data as soon as they exist
                    frmTabTaxonomy.citeTaxIDRef.Add(xmlCite)
                    frmTabTaxonomy.boolTaxIDRef.Add(bLwc)
                    frmTabTaxonomy.citeTaxIDRefLWC.Add(xmlCLwc)
                End If
            End If  ' if this idref has a citation
        Next
        ' end of taxonomic identifier reference ---------------------------------

        ' Taxon identifiers -----------------------------------------------------
        xmlList = xmlDocument.SelectNodes("/taxonsys/ider")

        ' Count - 1 is used as an inclusive bound; with no ider elements the loop runs 0 To -1 and
        ' does nothing.
        iuMax = xmlList.Count - 1

        For iTaxaSys = 0 To iuMax
            xmlListSub = xmlList(iTaxaSys).SelectNodes("cntinfo") ' only one now
            If xmlListSub.Count > 0 Then
                sTaxaSys = xmlListSub(0).OuterXml
                ' openContact fills xmlCont, which is then added to cntTaxID. The listbox shows
                ' the person when PrimaryPerson is set, otherwise the organization.
                openContact(sTaxaSys, xmlCont)
                frmTabTaxonomy.cntTaxID.Add(xmlCont)
                If xmlCont.PrimaryPerson Then
                    f14.lboxTaxID.Items.Add(xmlCont.Person)
                Else
                    f14.lboxTaxID.Items.Add(xmlCont.Organization)
                End If
            End If
        Next
        ' end of taxonomic identifiers -------------------------------------------

        ' Taxon procedure --------------------------------------------------------
        ' curatorial procedures and their location
        xmlList = xmlDocument.SelectNodes("/taxonsys/taxonpro")
        If xmlList.Count > 0 Then
            ' Only the first taxonpro is read, with its descendant text flattened and trimmed.
            sDescript = xmlList(0).InnerText
            sDescript = sDescript.Trim
            f14.txtTaxProc.Text = sDescript
        End If
        ' end of taxonomic procedures ---------------------------------------------

        ' Taxon Coverage ----------------------------------------------------------
        xmlList = xmlDocument.SelectNodes("/taxonsys/taxoncom")
        If xmlList.Count > 0 Then
            sDescript = xmlList(0).InnerText
            sDescript = sDescript.Trim
            f14.txtTaxComplete.Text = sDescript
        End If
        ' end of taxonomic coverage -----------------------------------------------

        ' Vouchers ----------------------------------------------------------------
        xmlList = xmlDocument.SelectNodes("/taxonsys/vouchers")
        iuMax = xmlList.Count - 1
        For iTaxaSys = 0 To iuMax
            ' Reposit Must
            xmlListSub = xmlList(iTaxaSys).SelectNodes("specimen")
            If xmlListSub.Count > 0 Then
                ' Specimen and repository are handled independently. A voucher missing either one
                ' adds to only one of sVSpecimen and cntVouchers, and lboxVouchers gets zero to
                ' two lines per voucher.
                sKey = xmlListSub(0).InnerText.Trim

                frmTabTaxonomy.sVSpecimen.Add(sKey)
                ' The specimen display is cut to 50 characters; sVSpecimen holds the full trimmed
                ' text.
                sItem = "specimen: " & Strings.Left(sKey, 50)
                f14.lboxVouchers.Items.Add(sItem)
            End If
            ' Reposit
            xmlListSub = xmlList(iTaxaSys).SelectNodes("reposit/cntinfo")
            If xmlListSub.Count > 0 Then
                sTaxaSys = xmlListSub(0).OuterXml
                openContact(sTaxaSys, xmlCont)
                frmTabTaxonomy.cntVouchers.Add(xmlCont)
                If xmlCont.PrimaryPerson Then
                    sItem = "  repository: " & xmlCont.Person
                Else
                    sItem = "  repository: " & xmlCont.Organization
                End If

                f14.lboxVouchers.Items.Add(sItem)
            End If
        Next
        ' end of vouchers -----------------------------------------------------

    End Sub


    Private Sub openIDtaxclass(ByVal sTaxClass As String)


        ' Converts the root taxoncl into a TaxonClass at Level 0 and appends it to
        ' frmTabTaxonomy.TaxaClasses. Each direct child is then handed to openIDtaxon at Level 1.
        Dim iMax, iTax, iLevel As Integer
        Dim xmlDocument As New XmlDocument
        Dim sDescript, sItem As String
        Dim xmlList As XmlNodeList
        Dim xmlTaxClass As TaxonClass

        sDescript = ""
        sItem = ""
        iMax = 0
        iTax = 0
        iLevel = 0
        xmlTaxClass = New TaxonClass

        ' The string is the taxoncl element itself, so the paths below start at /taxoncl.
        xmlDocument.LoadXml(sTaxClass)

        ' Taxon Class
        xmlTaxClass = New TaxonClass
        xmlList = xmlDocument.SelectNodes("/taxoncl/taxonrn") ' taxon rank name
        If xmlList.Count > 0 Then
            xmlTaxClass.RankName = xmlList(0).InnerText.Trim()
        End If

        xmlList = xmlDocument.SelectNodes("/taxoncl/taxonrv") ' taxon rank value
        If xmlList.Count > 0 Then
            xmlTaxClass.RankValue = xmlList(0).InnerText.Trim()
        End If

        xmlList = xmlDocument.SelectNodes("/taxoncl/common")
        iMax = xmlList.Count - 1
        sDescript = ""
        For iTax = 0 To iMax
            ' Every common element is appended with sKdelim, blank ones too; this differs from
            ' keywords, which skip blanks. Names a and b give a, sKdelim, b, sKdelim.
            sDescript = sDescript & xmlList(iTax).InnerText.Trim & sKdelim
        Next
        xmlTaxClass.CommonName = sDescript

        iLevel = 0
        xmlTaxClass.Level = iLevel
        xmlList = xmlDocument.SelectNodes("/taxoncl/taxoncl")
        iMax = xmlList.Count
        ' Nchildren counts only direct taxoncl children, not all descendants.
        xmlTaxClass.Nchildren = iMax

        ' The parent is added before its children are visited, so TaxaClasses is in pre-order.
        ' With Level and Nchildren the tree can be rebuilt from that order.
        frmTabTaxonomy.TaxaClasses.Add(xmlTaxClass)

        iLevel += 1
        For iTax = 0 To iMax - 1
            sItem = xmlList(iTax).OuterXml
            ' A root with children A and B, where A has child C, yields root(0,2), A(1,1), C(2,0),
            ' B(1,0) as (Level, Nchildren).
            openIDtaxon(sItem, iLevel)
        Next

    End Sub


    Private Sub openIDtaxon(ByVal sTaxon As String, ByVal iLevel As Integer)


        ' Same conversion as openIDtaxclass for one child taxoncl at the given depth. It recurses
        ' into that child's own taxoncl children with iLevel + 1.
        Dim iMax, iTax As Integer
        Dim xmlDocument As New XmlDocument
        Dim sDescript, sItem As String
        Dim xmlList As XmlNodeList
        Dim xmlTaxClass As TaxonClass

        sDescript = ""
        sItem = ""
        iMax = 0
        iTax = 0
        xmlTaxClass = New TaxonClass

        ' Each child's OuterXml becomes its own document, so "/taxoncl/..." addresses that child
        ' and not the original root.
        xmlDocument.LoadXml(sTaxon)

        ' Taxon
        xmlTaxClass = New TaxonClass
        xmlList = xmlDocument.SelectNodes("/taxoncl/taxonrn") ' taxon rank name
        If xmlList.Count > 0 Then
            xmlTaxClass.RankName = xmlList(0).InnerText.Trim()
        End If

        xmlList = xmlDocument.SelectNodes("/taxoncl/taxonrv") ' taxon rank value
        If xmlList.Count > 0 Then
            xmlTaxClass.RankValue = xmlList(0).InnerText.Trim()
        End If

        xmlList = xmlDocument.SelectNodes("/taxoncl/common")
        iMax = xmlList.Count - 1
        sDescript = ""
        For iTax = 0 To iMax
            sDescript = sDescript & xmlList(iTax).InnerText.Trim & sKdelim
        Next
        xmlTaxClass.CommonName = sDescript

        xmlTaxClass.Level = iLevel
        xmlList = xmlDocument.SelectNodes("/taxoncl/taxoncl")
        iMax = xmlList.Count
        xmlTaxClass.Nchildren = iMax

        frmTabTaxonomy.TaxaClasses.Add(xmlTaxClass)

        ' iLevel is ByVal, so the increment only affects this call's children; siblings in the
        ' caller keep their level.
        iLevel += 1
        For iTax = 0 To iMax - 1
            sItem = xmlList(iTax).OuterXml
            openIDtaxon(sItem, iLevel)
        Next

    End Sub

    Private Sub openIDgraphic(ByVal sGraphic As String)

        ' Reads the first browsen, browsed and browset of a <browse> fragment. It lists the
        ' graphic only if at least one of them has text after trimming.
        Dim bEmpty As Boolean
        Dim sShow, sDescript, sName, sType As String

        Dim xmlDocument As New XmlDocument
        sDescript = ""
        sShow = ""
        sType = ""
        bEmpty = True
        xmlDocument.LoadXml(sGraphic)

        sDescript = ""
        sShow = ""
        sType = ""
        bEmpty = True

        ' graphic file name
        Dim xmlList As XmlNodeList
        xmlList = xmlDocument.SelectNodes("/browse/browsen")
        If xmlList.Count > 0 Then
            ' Despite its name, sDescript holds the file name here, and sShow holds the
            ' description.
            sDescript = xmlList(0).InnerText.Trim
            If sDescript <> "" Then bEmpty = False
        End If

        ' graphic description
        xmlList = xmlDocument.SelectNodes("/browse/browsed")
        If xmlList.Count > 0 Then
            sShow = xmlList(0).InnerText.Trim
            If sShow <> "" Then bEmpty = False
        End If

        ' graphic type
        xmlList = xmlDocument.SelectNodes("/browse/browset")
        If xmlList.Count > 0 Then
            sType = xmlList(0).InnerText.Trim
            If sType <> "" Then bEmpty = False
        End If

        If bEmpty = False Then
            ' The display shows file name and description separated by four spaces; the type is
            ' not shown.
            sName = sDescript & "    " & sShow

            f17.lboxBrGraphic.Items.Add(sName)
            ' The stored form has three fields joined by sPdelim, in the order file name,
            ' description, type; a missing one is an empty field.
            sName = sDescript & sPdelim & sShow & sPdelim & sType
            frmTabMiscellaneous.sBrowseGraphics.Add(sName)
        End If


    End Sub

    Private Sub openIDsecurity(ByVal sSecurity As String)

        ' Sets the f15 security system text, classification combo and handling text from the first
        ' secsys, secclass and sechandl of a <secinfo> fragment. Absent elements leave their
        ' control unchanged.
        Dim iKey, iItem, iMax As Integer
        Dim xmlDocument As New XmlDocument
        Dim sSecSys, sSecC, sSecH As String
        Dim xmlList As XmlNodeList
        sSecSys = ""
        sSecC = ""
        sSecH = ""
        iKey = 0
        iItem = 0
        iMax = 0
        xmlDocument.LoadXml(sSecurity)

        sSecSys = ""
        sSecC = ""
        sSecH = ""

        'Data Security Information
        xmlList = xmlDocument.SelectNodes("/secinfo/secsys")
        If xmlList.Count > 0 Then
            sSecSys = xmlList(0).InnerText.Trim
            f15.txtDataSecSys.Text = sSecSys
        End If

        xmlList = xmlDocument.SelectNodes("/secinfo/secclass")
        If xmlList.Count > 0 Then
            sSecC = xmlList(0).InnerText.Trim
            If sSecC = "" Then
                ' An empty classification clears the combo selection rather than adding a blank
                ' item.
                f15.cboxDataSecClass.SelectedIndex = -1
            Else
                ' FindStringExact returns -1 when no item matches.
                iKey = f15.cboxDataSecClass.FindStringExact(sSecC)
                If iKey = -1 Then
                    ' An unlisted classification is appended and selected. After Add it sits at
                    ' Count - 1, so with 4 preset items it becomes index 4.
                    f15.cboxDataSecClass.Items.Add(sSecC)
                    f15.cboxDataSecClass.SelectedIndex = f15.cboxDataSecClass.Items.Count - 1
                Else
                    f15.cboxDataSecClass.SelectedIndex = iKey
                End If
            End If
        End If

        xmlList = xmlDocument.SelectNodes("/secinfo/sechandl")
        If xmlList.Count > 0 Then
            sSecH = xmlList(0).InnerText.Trim
            f15.txtDataSecDesc.Text = sSecH
        End If

    End Sub

    Private Sub openIDxref(ByVal sXRef As String)


        ' Reads the first citeinfo of a <crossref> fragment with openCite. Only when bPrimary
        ' comes back set does it list the citation in f17 and store the base citation, the
        ' larger-work flag and the larger-work citation in frmTabMiscellaneous.
        Dim bPrimary, bLwc As Boolean
        Dim xmlDocument As New XmlDocument
        Dim xmlLinc As XmlDocument
        Dim sDescript, sItem As String
        Dim xmlList, xmlrefitem As XmlNodeList
        Dim refBase, refLwc As CiteInfo


        sDescript = ""
        xmlLinc = New XmlDocument
        bPrimary = False
        refBase = New CiteInfo
        bLwc = False
        refLwc = New CiteInfo
        xmlDocument.LoadXml(sXRef)
        ' presume the bases are well formed for arrays and equality
        ' only base citations are all that is necessary for lineage
        refBase = New CiteInfo
        bLwc = False
        refLwc = New CiteInfo
        xmlList = xmlDocument.SelectNodes("/crossref/citeinfo")
        If xmlList.Count > 0 Then
            sDescript = xmlList(0).OuterXml
            xmlLinc.LoadXml(sDescript)

            openCite(xmlLinc, refBase, bPrimary)
            If bPrimary Then
                ' Author and title are each cut to 25 characters and separated by three spaces for
                ' the listbox.
                sItem = Strings.Left(refBase.Author, 25) & "   " & Strings.Left(refBase.Title, 25)
                f17.lboxXRef.Items.Add(sItem)

                ' Selected before xmlLinc is reloaded below, since the reload discards the base
                ' citation.
                xmlrefitem = xmlLinc.SelectNodes("/citeinfo/lworkcit/citeinfo")
                bPrimary = False
                If xmlrefitem.Count > 0 Then
                    sDescript = xmlrefitem(0).OuterXml
                    xmlLinc.LoadXml(sDescript)
                    openCite(xmlLinc, refLwc, bPrimary)
                End If
                If bPrimary Then bLwc = True
                ' The three lists are appended together, so index i refers to the same
                ' cross-reference in each.
                frmTabMiscellaneous.XRefBase.Add(refBase)
                frmTabMiscellaneous.bXRefLWC.Add(bLwc)
                frmTabMiscellaneous.XRefLarge.Add(refLwc)
            End If

        End If


    End Sub

    Private Sub openIDtool(ByVal sTool As String)


        ' Builds one ToolClass from a <tool> fragment and appends it to
        ' frmTabAnalyticalTools.idTools. It reads the description, online links, access
        ' instructions, computer requirements, an optional contact and an optional citation with
        ' larger work.
        Dim bPrimary, bLwc As Boolean
        Dim iMax, iTools As Integer
        Dim xmlDocument As New XmlDocument
        Dim xmlLinc As XmlDocument
        Dim sToolCont As String
        Dim xmlList, xmlnode As XmlNodeList

        sToolCont = ""
        iMax = 0
        iTools = 0


        Dim sDescript As String

        Dim xmlClass As ToolClass
        xmlClass = New ToolClass
        xmlLinc = New XmlDocument
        bPrimary = False
        Dim xmlCite As CiteInfo
        xmlCite = New CiteInfo
        bLwc = False
        Dim xmlCLwc As CiteInfo
        xmlCLwc = New CiteInfo
        Dim xmlContact As ContactInfo
        xmlContact = New ContactInfo


        ' parse the toolinfo ----------------------------------

        xmlDocument.LoadXml(sTool)


        ' Tool Keywords  ---------------------------------------------------

        xmlClass = New ToolClass

        xmlList = xmlDocument.SelectNodes("/tool/tooldesc") ' tool description
        If xmlList.Count > 0 Then
            xmlClass.ToolDesc = xmlList(0).InnerText.Trim
            ' lboxTool gets a line only when tooldesc exists, while idTools gets an entry on every
            ' call.
            f16.lboxTool.Items.Add(xmlClass.ToolDesc)
        End If


        xmlList = xmlDocument.SelectNodes("/tool/toolacc/onlink") ' tool access
        iMax = xmlList.Count - 1
        sDescript = ""
        For iTools = 0 To iMax
            ' Each online link is followed by sKdelim; fixStringCrLf then drops the empty lines, so
            ' no line break is left after the last link. With no onlink, ToolLink is empty.
            sDescript = sDescript & xmlList(iTools).InnerText.Trim & sKdelim
        Next
        ' sDescript holds each trimmed onlink followed by sKdelim before fixStringCrLf processes
        ' it.
        xmlClass.ToolLink = fixStringCrLf(sDescript)

        xmlList = xmlDocument.SelectNodes("/tool/toolacc/toolinst") ' tool access instructions
        If xmlList.Count > 0 Then
            xmlClass.ToolAccess = xmlList(0).InnerText.Trim
        End If

        xmlList = xmlDocument.SelectNodes("/tool/toolacc/toolcomp") ' operating system
        If xmlList.Count > 0 Then
            xmlClass.ToolOS = xmlList(0).InnerText.Trim
        End If

        xmlContact = New ContactInfo
        xmlList = xmlDocument.SelectNodes("/tool/toolcont/cntinfo") 'Tool Contact
        If xmlList.Count > 0 Then
            sToolCont = xmlList(0).OuterXml
            openContact(sToolCont, xmlContact)
            ' boolContact marks that ToolContact was filled from a cntinfo element.
            xmlClass.boolContact = True
            xmlClass.ToolContact = xmlContact
        End If

        xmlList = xmlDocument.SelectNodes("/tool/toolcite/citeinfo") 'Tool Citation

        If xmlList.Count > 0 Then

            xmlCite = New CiteInfo
            bLwc = False
            xmlCLwc = New CiteInfo

            sToolCont = xmlList(0).OuterXml
            ' xmlLinc is reloaded with just the citation so openCite reads it from a /citeinfo
            ' root.
            xmlLinc.LoadXml(sToolCont)
            openCite(xmlLinc, xmlCite, bPrimary) ' now go to sub
            ' The citation is kept only when bPrimary is set after openCite; otherwise
            ' boolCitation stays unset and ToolCite is not assigned.
            If bPrimary = True Then

                ' Selected before xmlLinc is reloaded with the larger-work citation.
                xmlnode = xmlLinc.SelectNodes("/citeinfo/lworkcit/citeinfo") 'Tool longer work citation
                bPrimary = False
                If xmlnode.Count > 0 Then
                    sToolCont = xmlnode(0).OuterXml
                    xmlLinc.LoadXml(sToolCont)
                    openCite(xmlLinc, xmlCLwc, bPrimary) ' now go to sub
                End If
                If bPrimary = True Then
                    bLwc = True
                End If

                xmlClass.boolCitation = True
                xmlClass.ToolCite = xmlCite
                xmlClass.boolCiteLWC = bLwc
                xmlClass.ToolCiteLWC = xmlCLwc

            End If
        End If

        ' The ToolClass is added even when every element was missing.
        frmTabAnalyticalTools.idTools.Add(xmlClass)

    End Sub


    Private Sub openDQ(ByVal xmlOpenDQ As XmlDocument)

        ' Fills the data-quality tabs from a <dataqual> document: attribute accuracy, logical
        ' consistency, completeness and cloud cover go into f21, f22 and f25 controls. Positional
        ' accuracy and lineage are passed as OuterXml to openDQpos and openDQlineage. Unlike the
        ' other methods here, it receives an already loaded XmlDocument.
        Dim sDescript, sItem, sInfo, sResponse As String
        Dim sDQlineage As String
        Dim xmlList, xmlSub As XmlNodeList
        Dim iDQ, iDQMax As Integer
        Dim iCloud As Integer
        Dim bCLOK As Boolean
        sDescript = ""
        sItem = ""
        sResponse = ""
        sInfo = ""
        iDQ = 0
        iDQMax = 0

        iCloud = 0
        bCLOK = False

        'AttributeAccuracy
        xmlList = xmlOpenDQ.SelectNodes("/dataqual/attracc") 'Attribute Accuracy Information 0-1
        If xmlList.Count > 0 Then

            ' attraccr Accuracy Report ------------------------------------------

            xmlSub = xmlList(0).SelectNodes("attraccr") ' only one section
            If xmlSub.Count > 0 Then
                ' Only the first attraccr is read, with its descendant text flattened and trimmed.
                f21.txtAttribAcc.Text = xmlSub(0).InnerText.Trim
            End If


            ' qattracc Quantitative Attribute Accuracy Assessment ---------------------

            xmlSub = xmlList(0).SelectNodes("qattracc") ' Quantitative Attribute Accuracy Assessment
            iDQMax = xmlSub.Count
            ' Each qattracc is read separately; only its first attraccv and first attracce are
            ' used.
            For iDQ = 0 To iDQMax - 1
                sDescript = ""
                sItem = ""
                Dim xmlItems As XmlNodeList
                xmlItems = xmlSub(iDQ).SelectNodes("attraccv") ' Attribute Accuracy Value
                If xmlItems.Count > 0 Then
                    sDescript = xmlItems(0).InnerText.Trim
                End If
                xmlItems = xmlSub(iDQ).SelectNodes("attracce") ' Attribute Accuracy Explanation
                If xmlItems.Count > 0 Then
                    sItem = xmlItems(0).InnerText.Trim
                End If
                ' An entry is kept if either part has text. Value "95" with no explanation
                ' displays "95:  " and stores "95", sPdelim and an empty explanation.
                If (sDescript <> "") Or (sItem <> "") Then
                    sDQlineage = sDescript & ":  " & sItem
                    f21.lboxAttribAcc.Items.Add(sDQlineage)
                    sDQlineage = sDescript & sPdelim & sItem
                    ' The listbox line and the stored entry are added together, so their indexes
                    ' match.
                    frmTabAttributeAccuracy.sAttribAcc.Add(sDQlineage)
                End If
            Next iDQ
        End If


        'Consistency Completeness
        ' Logical consistency 0-1
        xmlList = xmlOpenDQ.SelectNodes("/dataqual/logic") 'Logical Consistency
        If xmlList.Count > 0 Then
            f22.txtLogic.Text = xmlList(0).InnerText.Trim
        End If

        ' Completeness 0-1
        xmlList = xmlOpenDQ.SelectNodes("/dataqual/complete") 'Completeness
        If xmlList.Count > 0 Then
            f22.txtComplete.Text = xmlList(0).InnerText.Trim
        End If

        'Positional Accuracy 0-1
        xmlList = xmlOpenDQ.SelectNodes("/dataqual/posacc") 'Positional Accuracy
        If xmlList.Count > 0 Then
            sInfo = xmlList(0).OuterXml
            ' Only the first posacc is handed on, as a complete element string.
            openDQpos(sInfo)
        End If

        ' Lineage is in the class list with tweaks(no error checking)
        xmlList = xmlOpenDQ.SelectNodes("/dataqual/lineage") 'Lineage
        If xmlList.Count > 0 Then
            sInfo = xmlList(0).OuterXml
            ' Only the first lineage is handed on, as a complete element string.
            openDQlineage(sInfo)
        End If

        ' Intended frmTabCloudCover data format
        ' <cloud></cloud>
        ' or
        ' <cloud>70</cloud> (integer 0 to 100)
        ' or
        ' <cloud>Unknown</cloud>
        ' Initialize and look for data
        f25.rdoNoCloud.Checked = True
        ' Cloud Cover 0-1
        xmlList = xmlOpenDQ.SelectNodes("/dataqual/cloud") 'Cloud Cover
        ' rdoNoCloud was checked just above, so an absent or empty element (as Not reported is
        ' written), a non-integer or an out-of-range value all leave Not reported selected.
        If xmlList.Count > 0 Then
            sDescript = xmlList(0).InnerText.Trim
            ' The compare is exact and case-sensitive; "unknown" goes to the integer conversion,
            ' fails and leaves Not reported selected.
            If sDescript = "Unknown" Then
                f25.rdoCloudUnk.Checked = True
            ElseIf sDescript <> "" Then
                Try
                    ' bCLOK is set before the conversion so that only a conversion that succeeds
                    ' leaves it True; the Catch resets it.
                    bCLOK = True
                    ' Convert.ToInt32 throws on text such as "70.5" or "seventy" and on values
                    ' beyond Int32, which leads to the "not an integer" message.
                    iCloud = Convert.ToInt32(sDescript)
                Catch ex As Exception
                    bCLOK = False
                    sResponse = "Cloud cover not an integer." & vbNewLine & "Set to 'Not reported'"
                    MessageBox.Show(sResponse, _
                             "Cloud cover error", _
                              MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                ' clouds are an int 0 to 100
                If bCLOK = True Then
                    ' Accepts 0 through 100 inclusive; "150" passes the conversion, fails here and
                    ' shows the out-of-range message.
                    If iCloud > -1 And iCloud < 101 Then
                        f25.rdoCloud.Checked = True
                        ' NumericUpDown.Value is a Decimal, hence the conversion.
                        f25.numCloud.Value = Convert.ToDecimal(iCloud)
                    Else
                        sResponse = "Cloud cover, " & iCloud.ToString & ", outside of" _
                            & " range." & vbNewLine & "Set to 'Not reported'"
                        MessageBox.Show(sResponse, _
                            "Cloud cover error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        End If

    End Sub

End Class
