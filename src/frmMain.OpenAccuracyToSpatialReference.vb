' Loads fragments of geospatial metadata XML (positional accuracy, lineage, spatial data
' organization and spatial reference) into controls on the f23, f24, f31, f32, f33 and f41 forms
' and into collections on the tab classes. Each routine selects elements by absolute path from a
' parsed XmlDocument. It checks numeric text, shows a MessageBox and substitutes a default when a
' value is rejected, then adds a display string to a listbox and a delimited string or class
' object to a shared collection. The listbox and collection are appended in the same iteration, so
' their indexes stay in step. openDQlineage and openSpRef pass the OuterXml of each child element
' to a dedicated routine, which reparses it so that its own absolute paths start at that child's
' tag.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Xml

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	'Form instances for the Main Tab control Tabs
  
	
	'Strings for Position Acc. collections
	'Lineage collections are also Global.
	
	'Convert the XML Quantitative Process Data Quality
	'into the form
	Private Sub openDQpos(ByVal sPosAcc As String)
		
		' Parses a posacc fragment: the first horizpa and the first vertacc are each read for a
		' report text and any number of quantitative entries.
		Dim xmlOpenPA As New XmlDocument
		Dim xmlList As XmlNodeList
		Dim xmlNode As XmlNodeList
		
		' s1 holds the accuracy value, s2 the explanation text, s3 the composed entry, and t1 the
		' error message text.
		Dim s1, s2, s3 As String
		Dim t1, t2 As String
		
		Dim i, j As Integer
		Dim bValid As Boolean
		Dim dValue As Double
		
		s1 = "" : s2 = ""
		t1 = "" : t2 = ""
		
		i = 0 : j = 0
		bValid = False : dValue = 0
		
		' LoadXml throws XmlException on malformed text, and nothing here catches it, so it
		' reaches the caller before any control is touched.
		xmlOpenPA.LoadXml(sPosAcc)
		
		' Only the first horizpa element is used; any later ones are ignored.
		xmlList = xmlOpenPA.SelectNodes("/posacc/horizpa")
		If xmlList.Count > 0 Then 'Horizontal Positional Accuracy subsection
			
			'Get report
			xmlNode = xmlList(0).SelectNodes("horizpar")
			If xmlNode.Count > 0 Then
				f23.txtHorAccRpt.Text = xmlNode(0).InnerText.Trim
			End If
			
			'Get quantitative analysis
			xmlNode = xmlList(0).SelectNodes("qhorizpa")
			' Each qhorizpa yields exactly one entry, even when both children are absent; in that
			' case s1 and s2 stay empty and the listbox shows " m:  ".
			i = xmlNode.Count
			For j = 0 To i - 1
				s1 = "" : s2 = ""
                ' xmlList is reused as a scratch list here; the outer horizpa list is not needed
                ' again because the vertacc section reselects it.
                xmlList = xmlNode(j).SelectNodes("horizpae") : If xmlList.Count > 0 Then s2 = xmlList(0).InnerText.Trim
                xmlList = xmlNode(j).SelectNodes("horizpav")
				If xmlList.Count > 0 Then 
					s1 = xmlList(0).InnerText.Trim
					'Check to ensure a number 
					Try
						bValid = True : dValue = Convert.ToDouble(s1)
					Catch exc As Exception
						bValid = False 
                        t1 = "Horizontal Accuracy Value, " & s1 & ", is not a real number"
                        t1 = t1 & vbCrLf & "Reset to 0.00"
                        MessageBox.Show (t1, "Accuracy Value error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
					' A valid, non-negative value keeps its original text rather than being
					' reformatted; for example "1.50" stays "1.50". A negative value such as "-2"
					' becomes "0.00", and a non-number also becomes "0.00".
					If bValid Then
						If dValue < 0.0 Then
                            s1 = "0.00"
							t1 = "Horizontal Positional Accuracy Value < 0.00" & vbCrLf & "Set to 0.00"
							MessageBox.Show (t1, "Quantitative Accuracy Assessment error", MessageBoxButtons.OK, MessageBoxIcon.Error)
						End If
					Else
						s1 = "0.00"
					End If
				End If
				' Example: value "2.5" and explanation "GPS survey" display as "2.5 m:  GPS
				' survey", while the collection stores "2.5" & sPdelim & "GPS survey" for later
				' splitting.
				s3 = s1 & " m:  " & s2
				f23.lboxHPosAcc.Items.Add (s3)
				s3 = s1 & sPdelim & s2
                frmTabPositionalAccuracy.sHPosAcc.Add (s3)
			Next j
		End If
		
		' Same steps as the horizontal section, using vertaccr, qvertpa, vertacce and vertaccv and
		' filling the vertical listbox and sVPosAcc.
		xmlList = xmlOpenPA.SelectNodes("/posacc/vertacc")
        If xmlList.Count > 0 Then 'Vertical Positional Accuracy subsection
			
			'Get report
			xmlNode = xmlList(0).SelectNodes("vertaccr")
			If xmlNode.Count > 0 Then
				f23.txtVertAccRpt.Text = xmlNode(0).InnerText.Trim
			End If
			
			'Get quantitative analysis
			xmlNode = xmlList(0).SelectNodes("qvertpa")
			i = xmlNode.Count
			For j = 0 To i - 1
				s1 = "" : s2 = ""
                ' Explanation first, then value, as in the horizontal loop; s1 and s2 are cleared
                ' at the start of each pass so one entry's text never carries into the next.
                xmlList = xmlNode(j).SelectNodes("vertacce") : If xmlList.Count > 0 Then s2 = xmlList(0).InnerText.Trim
                xmlList = xmlNode(j).SelectNodes("vertaccv")
				If xmlList.Count > 0 Then 
					s1 = xmlList(0).InnerText.Trim
					'Check to ensure a number 
					Try
						bValid = True : dValue = Convert.ToDouble(s1)
					Catch exc As Exception 
						bValid = False 
                        t1 = "Vertical Accuracy Value, " & s1 & ", is not a real number"
                        t1 = t1 & vbCrLf & "Reset to 0.00"
                        MessageBox.Show (t1, "Accuracy Value error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
					' Non-numbers and negative values both end as "0.00"; only a non-negative
					' number keeps the text found in the XML.
					If bValid Then
						If dValue < 0.0 Then
                            s1 = "0.00"
							t1 = "Vertical Positional Accuracy Value < 0.00" & vbCrLf & "Set to 0.00"
							MessageBox.Show (t1, "Quantitative Accuracy Assessment error", MessageBoxButtons.OK, MessageBoxIcon.Error)
						End If
					Else
						s1 = "0.00"
					End If
				End If
				s3 = s1 & " m:  " & s2
				f23.lboxVPosAcc.Items.Add (s3)
				s3 = s1 & sPdelim & s2
                frmTabPositionalAccuracy.sVPosAcc.Add (s3)
			Next j
		End If
		
	End Sub

    'Convert the XML Data Quality Lineage into the form
    Private Sub openDQlineage(ByVal sLineage As String)

        ' Splits a lineage fragment into its method, srcinfo and procstep children and hands each
        ' one, in document order, to its own routine. All methods are handled first, then sources,
        ' then process steps.
        Dim xmlOpenLin As New XmlDocument
        Dim xmlList As XmlNodeList

        Dim s1 As String
        Dim i, j As Integer

        s1 = ""
        i = 0 : j = 0

        xmlOpenLin.LoadXml(sLineage)

        'Load the Methods
        xmlList = xmlOpenLin.SelectNodes("/lineage/method")
        i = xmlList.Count
        For j = 0 To i - 1
            ' OuterXml keeps the child's own tag, so the callee can select paths such as
            ' /method/methtype from a document whose root is that child.
            s1 = xmlList(j).OuterXml
            openDQmethod (s1)
        Next j

        'Load the Sources
        xmlList = xmlOpenLin.SelectNodes("/lineage/srcinfo")
        i = xmlList.Count
        For j = 0 To i - 1
            s1 = xmlList(j).OuterXml
            openDQsource (s1)
        Next j

        'Load the Processing Steps
        xmlList = xmlOpenLin.SelectNodes("/lineage/procstep")
        i = xmlList.Count
        For j = 0 To i - 1
            s1 = xmlList(j).OuterXml
            openDQprocess (s1)
        Next j

    End Sub

    'Opens the Data Quality Lineage Methods
    Private Sub openDQmethod(ByVal sMethod As String)

        ' Builds one MethodClass from a method element, adds it to frmTabLineage.cMethods and
        ' lists it on f24.
        Dim xmlOpenDQmeth As New XmlDocument
        Dim xmlList, xmlSub As XmlNodeList

        Dim s1, s2 As String
        Dim s3, s4, s5 As String
        Dim i, j, k, m, n As Integer

        Dim Method As New MethodClass
        Dim scKeys As New Collections.Specialized.StringCollection
        Dim xmlTmp As New XmlDocument
        Dim bValid As Boolean

        Dim citeMeth As New CiteInfo
        Dim boolMethLWC As Boolean
        Dim citeMethLWC As New CiteInfo

        s1 = ""
        s3 = "" : s4 = "" : s5 = ""
        i = 0 : j = 0 : k = 0 : m = 0 : n = 0

        xmlOpenDQmeth.LoadXml(sMethod)

        ' Method type
        Method = New MethodClass
        ' Only the first methtype is kept; if it is absent, MethodType keeps whatever MethodClass
        ' starts with.
        xmlList = xmlOpenDQmeth.SelectNodes("/method/methtype")
        If xmlList.Count > 0 Then Method.MethodType = xmlList(0).InnerText.Trim

        'Keywords
        xmlList = xmlOpenDQmeth.SelectNodes("/method/methodid")
        i = xmlList.Count
        ' Each methodid becomes one entry: thesaurus text, then sPdelim, then every non-empty
        ' methkey, each followed by sKdelim. Example: methkt "GCMD" with keys "a" and "b" gives
        ' "GCMD" & sPdelim & "a" & sKdelim & "b" & sKdelim.
        For j = 0 To i - 1
            s3 = ""
            xmlSub = xmlList(j).SelectNodes("methkt") : If xmlSub.Count > 0 Then s3 = xmlSub(0).InnerText.Trim
            s4 = ""
            xmlSub = xmlList(j).SelectNodes("methkey")
            m = xmlSub.Count
            For n = 0 To m - 1
                s5 = xmlSub(n).InnerText.Trim
                If s5 <> "" Then s4 = s4 & s5 & sKdelim
            Next n
            ' Keywords without a thesaurus are stored under "None"; an element with neither is
            ' skipped. A thesaurus with no keywords is still stored, with nothing after sPdelim.
            If s4 <> "" And s3 = "" Then s3 = "None"
            If s4 = "" And s3 = "" Then Continue For
            s3 = s3 & sPdelim & s4
            scKeys.Add(s3)
        Next j
        ' The collection is assigned even when empty, so MethodID is never left unset by this
        ' routine.
        Method.MethodID = scKeys

        ' Method Description
        xmlList = xmlOpenDQmeth.SelectNodes("/method/methdesc")
        If xmlList.Count > 0 Then Method.MethodDesc = xmlList(0).InnerText.Trim

        ' Method citation(s)
        xmlList = xmlOpenDQmeth.SelectNodes("/method/methcite")
        i = xmlList.Count
        ' Each methcite is read independently, and the citation objects are renewed at the top of
        ' every pass so that no data leaks from the previous citation.
        For j = 0 To i - 1
            citeMeth = New CiteInfo
            boolMethLWC = False
            citeMethLWC = New CiteInfo


            'Method Citation
            xmlSub = xmlList(j).SelectNodes("citeinfo")
            k = xmlSub.Count
            If k > 0 Then
                s2 = xmlSub(0).OuterXml
                ' xmlTmp is shared across passes and reloaded each time, so the linked-citation
                ' lookup below always runs against this citation's own document.
                xmlTmp.LoadXml(s2)
                openCite(xmlTmp, citeMeth, bValid)
                ' When openCite reports the citation invalid, the whole methcite, including any
                ' linked citation, is skipped and nothing is added to Method.
                If Not bValid Then Continue For

                'Linkage
                xmlSub = xmlTmp.SelectNodes("/citeinfo/lworkcit/citeinfo")
                ' bValid is cleared so that a missing lworkcit leaves boolMethLWC False, instead
                ' of inheriting the True left by the primary citation.
                bValid = False
                If xmlSub.Count > 0 Then
                    s2 = xmlSub(0).OuterXml
                    xmlTmp.LoadXml(s2)
                    openCite(xmlTmp, citeMethLWC, bValid)
                End If
                If bValid Then boolMethLWC = True

                'Write the info
                Method.CiteAdd()
                k = Method.CiteCount
                Method.CiteUpdate(citeMeth, k)
                Method.LWCUpdate(boolMethLWC, citeMethLWC, k)
            End If

        Next j
        ' Added to the shared collection before the listbox, once per method element, which keeps
        ' the listbox index equal to the collection index.
        frmTabLineage.cMethods.Add(Method)

        ' update screen listbox
        s2 = Method.MethodType & ":  " & VB.Left(Method.MethodDesc, 60)
        f24.lboxMeth.Items.Add(s2)


    End Sub

    'Opens the Data Quality Lineage Source
    Private Sub openDQsource(ByVal sSource As String)

        ' Builds one SourceClass from a srcinfo element: citation with optional linked citation,
        ' scale denominator, medium, time period, currentness, abbreviation and contribution. It
        ' then adds the source to frmTabLineage.cSources and to the f24 listbox.
        Dim xmlOpenDQsrc As New XmlDocument
        Dim xmlList, xmlSub As XmlNodeList

        Dim s1, s2, s3 As String
        Dim i, k As Integer
        Dim j As Integer

        Dim Source As SourceClass
        Dim s4, s5, s6 As String
        Dim xmlTmp As XmlDocument
        Dim bValid, bBoth As Boolean

        Dim citeSrc As CiteInfo
        Dim boolSrcLWC As Boolean
        Dim citeSrcLWC As CiteInfo

        Dim tiSrc As SourceClass
        Dim cTypes As Collection
        Dim xmlTI As XmlDocument

        ' Initialize
        Source = New SourceClass
        s4 = "" : s5 = "" : s1 = "" : s6 = "" : s2 = ""
        i = 0 : j = 0 : k = 0
        xmlTmp = New XmlDocument
        bValid = False

        'Source Citation
        citeSrc = New CiteInfo
        boolSrcLWC = False
        citeSrcLWC = New CiteInfo

        tiSrc = New SourceClass
        cTypes = New Collection
        xmlTI = New XmlDocument


        ' Malformed XML throws here, before anything is added to cSources.
        xmlOpenDQsrc.LoadXml(sSource)
        Source = New SourceClass

        ' Source Citation
        xmlList = xmlOpenDQsrc.SelectNodes("/srcinfo/srccite/citeinfo")
        ' Only the first srccite/citeinfo is used; when it is absent, the citation fields of
        ' Source keep their defaults.
        If xmlList.Count > 0 Then
            citeSrc = New CiteInfo
            boolSrcLWC = False
            citeSrcLWC = New CiteInfo

            s2 = xmlList(0).OuterXml
            xmlTmp.LoadXml(s2)
            openCite(xmlTmp, citeSrc, bValid)
            ' An invalid primary citation jumps past the linkage lookup and the citation
            ' assignments, but parsing of the remaining source fields still continues at L1.
            If Not bValid Then GoTo L1

            'Linkage
            xmlSub = xmlTmp.SelectNodes("/citeinfo/lworkcit/citeinfo")
            ' Cleared so that an absent lworkcit yields boolLWC False rather than the True left by
            ' the primary citation.
            bValid = False
            If xmlSub.Count > 0 Then
                s2 = xmlSub(0).OuterXml
                xmlTmp.LoadXml(s2)
                openCite(xmlTmp, citeSrcLWC, bValid)
            End If
            If bValid Then boolSrcLWC = True

            Source.SourceCite = citeSrc
            Source.boolLWC = boolSrcLWC
            Source.SourceLWC = citeSrcLWC
        End If
L1:

        'Source scale
        xmlList = xmlOpenDQsrc.SelectNodes("/srcinfo/srcscale")
        ' An empty srcscale is a source with no scale given, and leaves ScaleDenom empty.
        If xmlList.Count > 0 AndAlso xmlList(0).InnerText.Trim <> "" Then
            s1 = xmlList(0).InnerText.Trim
            Try
                ' Example: "24000" gives j = 24000 and is stored. "24,000", "1.5" or a value
                ' beyond Int32 throws, so the user is told and s1 is cleared.
                j = Convert.ToInt32(s1)
            Catch exc As Exception
                s3 = "Source Scale Denominator, " & s1 & ", cannot be converted to an integer."
                s3 = s3 & vbCrLf & "Denominator not set"
                MessageBox.Show (s3, "Source Scale Denominator error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                s1 = ""
                ' j is set to 5 so the following "not > 1" check does not show a second message
                ' for text that has already been rejected.
                j = 5
            End Try
            ' Denominators 1, 0 and negatives are rejected with a message; ScaleDenom is then
            ' assigned "" rather than being left untouched.
            If j < 2 Then
                s3 = "Source Scale Denominator, " & s1 & ", is not > 1."
                s3 = s3 & vbCrLf & "Denominator not set"
                MessageBox.Show (s3, "Source Scale Denominator error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                s1 = ""
            End If
            Source.ScaleDenom = s1
        End If

        ' Source medium
        xmlList = xmlOpenDQsrc.SelectNodes("/srcinfo/typesrc")
        If xmlList.Count > 0 Then
            s1 = xmlList(0).InnerText.Trim
            Source.Media = s1
        End If

        'Source time
        xmlList = xmlOpenDQsrc.SelectNodes("/srcinfo/srctime")
        If xmlList.Count > 0 Then

            ' openTimeInfo fills tiSrc's flags and Gregorian value and the cTypes collection,
            ' which becomes Source.TimePeriod as the same object.
            xmlSub = xmlList(0).SelectNodes("timeinfo")
            If xmlSub.Count > 0 Then
                s2 = xmlSub(0).OuterXml
                xmlTI.LoadXml(s2)
                openTimeInfo(xmlTI, tiSrc, cTypes)
                ' The lineage writer reads createTimeInfo's flags, where multiple dates are (True,
                ' True) and an unknown period (False, False): equal flags are turned over, as
                ' openDistrib does.
                bBoth = tiSrc.boolSingle = tiSrc.boolRange
                ' Worked cases: single True and range False give bBoth False, so the flags pass
                ' unchanged; both True give both False; both False give both True.
                Source.boolRange = tiSrc.boolRange Xor bBoth
                Source.boolSingle = tiSrc.boolSingle Xor bBoth
                Source.Gregorian = tiSrc.Gregorian
                Source.TimePeriod = cTypes
            End If

            ' srccurr is read whether or not timeinfo exists, but only from inside the first
            ' srctime.
            xmlSub = xmlList(0).SelectNodes("srccurr")
            If xmlSub.Count > 0 Then
                s1 = xmlSub(0).InnerText.Trim
                Source.Currentness = s1
            End If
        End If

        ' Source citation abbreviation
        xmlList = xmlOpenDQsrc.SelectNodes("/srcinfo/srccitea")
        If xmlList.Count > 0 Then Source.CiteAbbrv = xmlList(0).InnerText.Trim

        ' Source contribution 
        xmlList = xmlOpenDQsrc.SelectNodes("/srcinfo/srccontr")
        If xmlList.Count > 0 Then Source.Contrib = xmlList(0).InnerText.Trim

        ' Added to the collection before the listbox so their indexes match.
        frmTabLineage.cSources.Add(Source)

        'update listbox
        s1 = Source.CiteAbbrv & ":  " & VB.Left(Source.Contrib, 40)
        f24.lboxLinSource.Items.Add(s1)


    End Sub

    'Opens the Data Quality Lineage Processing Step
    Private Sub openDQprocess(ByVal sProcess As String)

        ' Builds one ProcessClass from a procstep element: description, sources used, date, time,
        ' products and contact. It then adds the process to frmTabLineage.cProcess and the f24
        ' process listbox.
        Dim xmlOpenDQproc As New XmlDocument
        Dim xmlList As XmlNodeList

        Dim s1, s2, s3, s4, s5 As String
        Dim i, j, k, n, m As Integer

        Dim Process As New ProcessClass
        Dim xmlTmp As XmlDocument
        Dim bValid As Boolean
        Dim cntInfo As ContactInfo

        s1 = "" : s4 = "" : s2 = "" : s5 = "" : s3 = ""
        i = 0 : j = 0 : k = 0 : n = 0 : m = 0

        xmlTmp = New XmlDocument
        cntInfo = New ContactInfo
        bValid = False

        xmlOpenDQproc.LoadXml(sProcess)

        ' Initialize
        Process = New ProcessClass
        cntInfo = New ContactInfo

        ' Process description
        xmlList = xmlOpenDQproc.SelectNodes("/procstep/procdesc")
        If xmlList.Count > 0 Then
            Process.Description = xmlList(0).InnerText.Trim
        End If

        ' Sources used
        xmlList = xmlOpenDQproc.SelectNodes("/procstep/srcused")
        ' Every non-empty srcused is appended with a trailing sKdelim; for example "A", "", "B"
        ' gives "A" & sKdelim & "B" & sKdelim, and no srcused gives "".
        j = xmlList.Count
        s2 = ""
        For k = 0 To j - 1
            s1 = xmlList(k).InnerText.Trim
            If s1 <> "" Then s2 = s2 & s1 & sKdelim

        Next k
        Process.UsedAbbrv = s2

        ' Process date
        xmlList = xmlOpenDQproc.SelectNodes("/procstep/procdate")
        If xmlList.Count > 0 Then
            s1 = xmlList(0).InnerText.Trim
            ' The literal words "Unknown" and "Not complete" bypass evalDate; the match is
            ' case-sensitive, so "unknown" is checked as a date and replaced by "Unknown" if
            ' evalDate rejects it.
            Select Case s1
                Case "Unknown"
                Case "Not complete"
                Case Else
                    Call evalDate(s1, bValid)
                    If Not bValid Then
                        s4 = "Data Quality Info — Lineage error"
                        s2 = "Process Date  " & s1 & "  is not in correct date format."
                        s2 = s2 & "Date set to Unknown."
                        MessageBox.Show (s2, s4, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        s1 = "Unknown"
                    End If
            End Select
            Process.ProcessDate = s1
        End If

        ' Process time
        xmlList = xmlOpenDQproc.SelectNodes("/procstep/proctime")
        If xmlList.Count > 0 Then
            s1 = xmlList(0).InnerText.Trim
            ' ProcessTime takes s1 as it stands after chkTime returns.
            Call chkTime(s1)
            Process.ProcessTime = s1
        End If

        ' Products produced information
        xmlList = xmlOpenDQproc.SelectNodes("/procstep/srcprod")
        j = xmlList.Count
        s2 = ""
        ' Same joining rule as sources used, applied to each srcprod element.
        For k = 0 To j - 1
            s1 = xmlList(k).InnerText.Trim
            If s1 <> "" Then s2 = s2 & s1 & sKdelim

        Next k
        Process.ProducedAbbrv = s2

        ' Contact name
        xmlList = xmlOpenDQproc.SelectNodes("/procstep/proccont/cntinfo")
        ' Only the first contact is read; when it is absent, ProcessContact is not assigned here.
        If xmlList.Count > 0 Then
            s1 = xmlList(0).OuterXml
            Call openContact(s1, cntInfo)
            Process.ProcessContact = cntInfo
        End If

        ' Collection first, then listbox, once per procstep, keeping indexes aligned.
        frmTabLineage.cProcess.Add(Process)

        'update screen listbox
        s1 = VB.Left(Process.Description, 60)
        f24.lboxProcess.Items.Add(s1)


    End Sub

    'Opens the Data Quality Lineage Spatial Data Organization XML-formatted string
    Private Sub openSpDO(ByVal xmlOpenSpDO As XmlDocument)

        ' Reads an already loaded spdoinfo document: it sets the indirect reference text and the
        ' direct method combo, then branches on the method name to the vector or raster readers.
        Dim xmlList, xmlSub As XmlNodeList

        Dim s1, s2, s3, str1, str2, str3, s4 As String
        Dim i, j, n As Integer

        s1 = "" : s2 = "" : s3 = "" : str1 = "" : str2 = "" : s4 = ""
        i = 0 : j = 0 : n = 0

        xmlList = xmlOpenSpDO.SelectNodes("/spdoinfo/indspref")
        If xmlList.Count > 0 Then
            f31.txtIndirect.Text = xmlList(0).InnerText.Trim
        End If

        xmlList = xmlOpenSpDO.SelectNodes("/spdoinfo/direct")
        If xmlList.Count > 0 Then
            s1 = xmlList(0).InnerText.Trim
            ' FindStringExact returns -1 for text not in the list, and SelectedIndex -1 leaves the
            ' combo with no selection instead of failing.
            i = f31.cboxDirect.FindStringExact(s1)
            f31.cboxDirect.SelectedIndex = i
        End If

        ' s1 is still "" when there is no direct element, so the empty case runs and no object
        ' information is read.
        Select Case s1
            Case "Point", "Vector"
                xmlList = xmlOpenSpDO.SelectNodes("/spdoinfo/ptvctinf/sdtsterm")
                j = xmlList.Count
                ' SDTS terms take precedence: when any sdtsterm exists, vpfterm is never examined,
                ' and every sdtsterm is passed on.
                If j > 0 Then
                    f32.rdoSDTS.Checked = True
                    For i = 0 To j - 1
                        str1 = xmlList(i).OuterXml
                        Call openSPDOvector(str1, "sdts")
                    Next i
                Else
                    xmlList = xmlOpenSpDO.SelectNodes("/spdoinfo/ptvctinf/vpfterm")
                    ' Only the first vpfterm is used; its level sets the combo, and each of its
                    ' vpfinfo children is passed on.
                    If xmlList.Count > 0 Then
                        f32.rdoVPF.Checked = True
                        xmlSub = xmlList(0).SelectNodes("vpflevel")
                        If xmlSub.Count > 0 Then
                            s1 = xmlSub(0).InnerText.Trim
                            'Check the combo index
                            n = f32.cboxVPF.FindStringExact(s1)
                            f32.cboxVPF.SelectedIndex = n
                            ' An unknown level leaves the combo cleared and is reported, but the
                            ' vpfinfo entries are still loaded.
                            If n = -1 Then
                                s2 = "VPF Topology Level, " & s1 & ", is not valid." & sKdelim
                                s2 = s2 & "It will be ignored."
                                s3 = "Spatial Data Organization error"
                                MessageBox.Show (s2, s3, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                        xmlSub = xmlList(0).SelectNodes("vpfinfo")
                        ' n is count minus one, so the loop body does not run when there are no
                        ' vpfinfo elements.
                        n = xmlSub.Count - 1
                        For j = 0 To n
                            str2 = xmlSub(j).OuterXml
                            Call openSPDOvector(str2, "vpf")
                        Next j
                    End If
                End If
            Case "Raster"
                xmlList = xmlOpenSpDO.SelectNodes("/spdoinfo/rastinfo")
                ' Only the first rastinfo is read; the row, column and vertical counts are handled
                ' in openSPDOraster.
                If xmlList.Count > 0 Then
                    str1 = xmlList(0).OuterXml
                    Call openSPDOraster(str1)
                End If
            Case ""
            Case Else
                ' Any other method name is reported, and its point, vector or raster details are
                ' not read.
                s2 = "Direct Spatial Reference Method, " & s1 & ", is not a valid method!" & sKdelim
                s2 = s2 & "Reference Method and Object Information ignored."
                s3 = "Spatial Data Organization error"
                MessageBox.Show (s2, s3, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select


    End Sub

    'Opens the Vector Spatial Data Organization XML-formatted string
    Private Sub openSPDOvector(ByVal sTerms As String, ByVal sType As String)

       ' Adds one object type and count pair, from either an sdtsterm or a vpfinfo element, to
       ' frmTabVectorInformation.sSDTS and to the f32 terms listbox.
       Dim xmlOpenTerms As New XmlDocument
        Dim xmlList As XmlNodeList

        Dim s1, s2, s3, s4 As String
        Dim i As Integer
        Dim bTrans As Boolean

        s1 = "" : s2 = "" : s3 = "" :  s4 = ""
        i = 0
        bTrans = False

        xmlOpenTerms.LoadXml(sTerms)

        s1 = ""
        ' sType "sdts" selects the sdtsterm paths; any other value falls to the vpfinfo paths.
        If sType = "sdts" Then
            xmlList = xmlOpenTerms.SelectNodes("/sdtsterm/sdtstype")
            If xmlList.Count > 0 Then s1 = xmlList(0).InnerText.Trim
        Else
            xmlList = xmlOpenTerms.SelectNodes("/vpfinfo/vpftype")
            If xmlList.Count > 0 Then s1 = xmlList(0).InnerText.Trim
        End If

        'Check and set the count values
        s2 = "0"
        If sType = "sdts" Then
            xmlList = xmlOpenTerms.SelectNodes("/sdtsterm/ptvctcnt")
            If xmlList.Count > 0 Then s2 = xmlList(0).InnerText.Trim
        Else
            xmlList = xmlOpenTerms.SelectNodes("/vpfinfo/ptvctcnt")
            If xmlList.Count > 0 Then s2 = xmlList(0).InnerText.Trim
        End If
        Call chkInteger(s2, i, bTrans)
        If Not bTrans Then
            s2 = "0"
        Else
            ' The count is clamped to 0 through 1,000,000 with a message; for example -3 becomes 0
            ' and 2000000 becomes 1000000.
            Select Case i
                Case Is < 0
                    s3 = "Vector Object Information" & vbCrLf
                    s3 = s3 & "Object Count, " & s2 & ", less than 0. Value reset to 0."
                    s4 = "Spatial Data Organization error"
                    MessageBox.Show (s3, s4, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    i = 0
                Case Is > 1000000
                    s3 = "Vector Object Information" & vbCrLf
                    s3 = s3 & "Object Count, " & s2 & ", > 1 million. Value reset to 1 million."
                    s4 = "Spatial Data Organization error"
                    MessageBox.Show (s3, s4, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    i = 1000000
            End Select
            ' Rewriting from the integer normalises the text, so "007" is stored as "7".
            s2 = i.ToString
        End If

        ' Entries without a type are dropped entirely. Both SDTS and VPF entries go into the same
        ' sSDTS collection.
        If s1 <> "" Then
            s3 = s1 & sPdelim & s2
            frmTabVectorInformation.sSDTS.Add(s3)
            ' The stored form keeps sPdelim; the listbox copy replaces it with "  :  ", for
            ' example "Point  :  42".
            s3 = Replace(s3, sPdelim, "  :  ", 1)
            f32.lboxTerms.Items.Add(s3)
        End If

    End Sub

    'Opens the Raster Spatial Data Organization XML-formatted string
    Private Sub openSPDOraster(ByVal sRaster As String)

        ' Sets the raster type combo and the row, column and vertical count controls on f33 from a
        ' rastinfo element.
        Dim xmlOpenRast As New XmlDocument
        Dim xmlList As XmlNodeList

        Dim s1, s2, s3 As String
        Dim i As Integer
        Dim bTrans As Boolean

        s1 = "" : s2 = "" : s3 = ""
        i = 0
        bTrans = False

        xmlOpenRast.LoadXml(sRaster)

        ' Raster type
        xmlList = xmlOpenRast.SelectNodes("/rastinfo/rasttype")
        If xmlList.Count > 0 Then
            s1 = xmlList(0).InnerText.Trim
            i = f33.cboxRasType.FindStringExact(s1)
            f33.cboxRasType.SelectedIndex = i
        End If

        ' Row Count
        xmlList = xmlOpenRast.SelectNodes("/rastinfo/rowcount")
        If xmlList.Count > 0 Then
            s1 = xmlList(0).InnerText.Trim
            ' chkInteger resets i and bTrans on every call, so the three count sections do not
            ' affect one another.
            Call chkInteger(s1, i, bTrans)
            If bTrans Then
                ' Counts are clamped to 0 through 1,000,000,000 with a message. The control's
                ' Minimum and Maximum must admit that range, or assigning Value throws.
                Select Case i
                    Case Is < 0
                        s2 = "Raster Object Information" & vbCrLf
                        s2 = s2 & "Row Count, " & s1 & ", less than 0. Value reset to 0."
                        s3 = "Spatial Data Organization error"
                        MessageBox.Show (s2, s3, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        i = 0
                    Case Is > 1000000000
                        s2 = "Raster Object Information" & vbCrLf
                        s2 = s2 & "Row Count, " & s1 & ", > 1 billion. Value reset to 1 billion."
                        s3 = "Spatial Data Organization error"
                        MessageBox.Show (s2, s3, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        i = 1000000000
                End Select
                f33.numRasRow.Value = Convert.ToDecimal(i)
            Else
                s2 = "Raster Object Information" & vbCrLf
                s2 = s2 & "Row Count, " & s1 & ", could not be converted to an integer."
                MessageBox.Show (s2, "Spatial Data Organization error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


        ' Column Count
        xmlList = xmlOpenRast.SelectNodes("/rastinfo/colcount")
        If xmlList.Count > 0 Then
            s1 = xmlList(0).InnerText.Trim
            ' Column count uses the same parse, clamp and report steps as row count.
            Call chkInteger(s1, i, bTrans)
            If bTrans Then
                Select Case i
                    Case Is < 0
                        s2 = "Raster Object Information" & vbCrLf
                        s2 = s2 & "Column Count, " & s1 & ", less than 0. Value reset to 0."
                        s3 = "Spatial Data Organization error"
                        MessageBox.Show (s2, s3, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        i = 0
                    Case Is > 1000000000
                        s2 = "Raster Object Information" & vbCrLf
                        s2 = s2 & "Column Count, " & s1 & ", > 1 billion. Value reset to 1 billion."
                        s3 = "Spatial Data Organization error"
                        MessageBox.Show (s2, s3, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        i = 1000000000
                End Select
                f33.numRasCol.Value = Convert.ToDecimal(i)
            Else
                s2 = "Raster Object Information" & vbCrLf
                s2 = s2 & "Column Count, " & s1 & ", could not be converted to an integer."
                MessageBox.Show (s2, "Spatial Data Organization error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' Vertical Count
        xmlList = xmlOpenRast.SelectNodes("/rastinfo/vrtcount")
        If xmlList.Count > 0 Then
            s1 = xmlList(0).InnerText.Trim
            ' Vertical count uses the same parse, clamp and report steps as row count.
            Call chkInteger(s1, i, bTrans)
            If bTrans Then
                Select Case i
                    Case Is < 0
                        s2 = "Raster Object Information" & vbCrLf
                        s2 = s2 & "Vertical Count, " & s1 & ", less than 0. Value reset to 0."
                        s3 = "Spatial Data Organization error"
                        MessageBox.Show (s2, s3, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        i = 0
                    Case Is > 1000000000
                        s2 = "Raster Object Information" & vbCrLf
                        s2 = s2 & "Vertical Count, " & s1 & ", > 1 billion. Value reset to 1 billion."
                        s3 = "Spatial Data Organization error"
                        MessageBox.Show (s2, s3, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        i = 1000000000
                End Select
                f33.numRasVert.Value = Convert.ToDecimal(i)
            Else
                s2 = "Raster Object Information" & vbCrLf
                s2 = s2 & "Vertical Count, " & s1 & ", could not be converted to an integer."
                MessageBox.Show (s2, "Spatial Data Organization error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub

    'Check a string for integer validity
    Private Sub chkInteger(ByVal s1 As String, ByRef iValue As Integer, ByRef bTrans As Boolean)

        ' Example: "12" gives 12 and True. "12.5", "" and "3000000000" throw a format or overflow
        ' exception, giving 0 and False.
        Try
            bTrans = True : iValue = Convert.ToInt32(s1)
        Catch exc As Exception
            bTrans = False : iValue = 0
        End Try

    End Sub

    'Convert the XML Spatial Reference into the form
    Private Sub openSpRef(ByVal xmlOpenSpRef As XmlDocument)

        ' Reads a spref document: the horizontal system goes to exactly one of the geographic,
        ' local or planar readers, plus the geodetic reader, and the vertical definition to the
        ' altitude and depth readers.
        Dim xmlList, xmlSub As XmlNodeList

        Dim str1 As String
        Dim i, j, n, z As Integer

        i = 0 : j = 0 : n = 0 : z = 0
        str1 = ""

        'Horizontal
        xmlList = xmlOpenSpRef.SelectNodes("/spref/horizsys")

        If xmlList.Count > 0 Then

            'test for geographic
            xmlSub = xmlList(0).SelectNodes("geograph")
            z = xmlSub.Count
            ' Geographic wins over local, and local over planar, so only the first matching kind
            ' is loaded even if several are present.
            If z > 0 Then
                f41.rdoGeographic.Checked = True
                str1 = xmlSub(0).OuterXml
                openSRgeog(str1)
            Else

                'test for local
                xmlSub = xmlList(0).SelectNodes("local")
                n = xmlSub.Count
                If n > 0 Then
                    f41.rdoLocal.Checked = True
                    str1 = xmlSub(0).OuterXml
                    openSRlocal(str1)
                Else


                    'test for planar
                    xmlSub = xmlList(0).SelectNodes("planar")
                    ' Unlike the other kinds, every planar element is passed on, one call each,
                    ' after the radio button is set once.
                    i = xmlSub.Count - 1
                    If xmlSub.Count > 0 Then
                        f41.rdoPlanar.Checked = True
                    End If
                    For j = 0 To i
                        str1 = xmlSub(j).OuterXml
                        openSRplanar(str1)
                    Next j
                End If
            End If

            'Grid system
            xmlSub = xmlList(0).SelectNodes("geodetic")

            ' Geodetic is read whenever present, independent of which horizontal kind was chosen.
            If xmlSub.Count > 0 Then
                str1 = xmlSub(0).OuterXml
                openSRgeodetic(str1)
            End If
        End If

        'Vertical
        xmlList = xmlOpenSpRef.SelectNodes("/spref/vertdef")

        If xmlList.Count > 0 Then

            xmlSub = xmlList(0).SelectNodes("altsys")

            ' The altitude and depth systems are each optional and read independently; only the
            ' first of each is used.
            If xmlSub.Count > 0 Then
                str1 = xmlSub(0).OuterXml
                openSRaltitude(str1)
            End If

            xmlSub = xmlList(0).SelectNodes("depthsys")

            If xmlSub.Count > 0 Then
                str1 = xmlSub(0).OuterXml
                openSRdepth(str1)
            End If
        End If


    End Sub
End Class
