Option Strict Off
Option Explicit On

Imports System.io
Imports System.xml


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' use for parsing strings where semicolon delimits multiple values

#Region "Open Identification Information"

    ''' <summary>
    ''' Validates a date string and reports the result in bTrans. With a "cc" prefix, 5 to 10 digits
    ''' are accepted and clamped to 10000..1000000000, and sCandidate may be rewritten to the
    ''' clamped value. Otherwise, after an optional "bc" prefix is dropped, 4, 6 or 8 characters
    ''' converting to at least 1 pass. Prefix tests are case-sensitive.
    ''' </summary>
    Private Sub evalDate(ByRef sCandidate As String, ByRef bTrans As Boolean)
        'string should be convertable as a date to a four digit number or eight digit number

        'four digit number:   YYYY
        'eight digit number:  YYYYMMDD

        Dim iDate As Integer = -10
        Dim iDateLen As Integer = 0

        Dim sDateAccept As String
        Dim sDateError As String
        Dim sTest As String = ""

        sDateAccept = ""
        sDateError = ""

        bTrans = True
        'see if date contains substring that indicates date is defined before or after common era
        'bc  before common era
        'cc  after common era

        sDateAccept = sCandidate
        iDateLen = sCandidate.Length

        ' The prefix is looked at only for strings longer than four characters. "cc12" therefore
        ' keeps sTest empty and fails the integer conversion under the plain-length rules.
        If iDateLen > 4 Then
            'get two substrings from the candidate
            'one substring is two characters in length from the beginning of the candidate
            sTest = sCandidate.Substring(0, 2)
            If sTest = "bc" Or sTest = "cc" Then
                'the first two characters in the candidate date string can be cc or bc
                sDateAccept = sCandidate.Substring(2)
                iDateLen = iDateLen - 2
            End If
        End If

        ' sTest stays "" when the prefix is absent or the string has four characters or fewer, so
        ' only a stripped "cc" reaches this branch. A stripped "bc" goes to the length check with
        ' its shorter length, so "bc123456" is judged as six digits.
        If sTest = "cc" Then
            ' Length is counted after stripping: "cc20000101" leaves 8 digits and passes, while
            ' "cc123" leaves 3 and is rejected without a message.
            If iDateLen > 4 And iDateLen < 11 Then
                Try
                    iDate = Convert.ToInt32(sDateAccept)
                    MessageBox.Show(iDate.ToString, "converted integer", MessageBoxButtons.OK)
                Catch Except As System.OverflowException
                    ' Ten-digit values above 2,147,483,647 overflow Int32; the maximum check
                    ' below clamps them.
                    iDate = Integer.MaxValue
                Catch Except As System.Exception
                    bTrans = False
                    ' Any other failed conversion leaves iDate at -10. The minimum check below then
                    ' still rewrites sCandidate to "cc10000" and shows its message while bTrans
                    ' stays False.
                    iDate = -10
                End Try
                'set actual maximum date value to 1,000,000,000   --  god help me if cc is used after 1,000,000,000
                If iDate > 1000000000 Then
                    iDate = 1000000000
                    sDateError = "Input date of " & sCandidate & vbCrLf & _
                        "converted to " & sTest & iDate.ToString
                    sCandidate = sTest & iDate.ToString
                    MessageBox.Show(sDateError, "Conversion of date – exceeded maximum value", MessageBoxButtons.OK)
                End If
                'set minimum date to YYYY = 0001; value = 10000
                If iDate < 10000 Then
                    iDate = 10000
                    sDateError = "Input date of " & sCandidate & vbCrLf & _
                        "converted to " & sTest & iDate.ToString
                    sCandidate = sTest & iDate.ToString
                    MessageBox.Show(sDateError, "Conversion of date – exceeded minimum value", MessageBoxButtons.OK)
                End If
            Else
                bTrans = False
            End If
        Else
            Select Case iDateLen
                ' Eight characters convert to at most 99,999,999, which always fits in Int32.
                Case 4, 6, 8
                    Try
                        iDate = Convert.ToInt32(sDateAccept)
                    Catch Except As System.Exception
                        bTrans = False
                    End Try
                    If bTrans Then
                        'conversion to integer successful
                        If iDate < 1 Then
                            bTrans = False
                        End If
                    End If
                Case Else
                    bTrans = False
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Fills the editor tabs from an XmlDocument whose root element is idinfo. Every absolute path
    ''' below starts there, so a document with another root loads nothing. Absent sections leave
    ''' their controls untouched. The shared forms f11, f12, f15 and f17 must be assigned before
    ''' this runs.
    ''' </summary>
    Private Sub openID(ByVal xmlOpenID As XmlDocument)
        Dim xmlDocNode As XmlDocument
        Dim xmlNodeO As XmlDocument
        Dim xmlNodeOL As XmlDocument
        Dim bCiteOL, bCiteO As Boolean
        Dim iXNode As Integer
        Dim iNumNodes As Integer
        Dim iListIndex As Integer

        Dim xmlList As XmlNodeList
        Dim CiteInfo As CiteInfo
        Dim ContactInfo As ContactInfo
        Dim SourceClass As SourceClass
        Dim sXValue As String
        Dim sBuiltString As String


        'XML Document which is filtered to include only nodes for identification information
        'create XmlDocument object for each primary node

        xmlDocNode = New XmlDocument
        xmlNodeO = New XmlDocument
        xmlNodeOL = New XmlDocument

        'create class definition object that gets used in xml document processing
        CiteInfo = New CiteInfo
        ContactInfo = New ContactInfo
        SourceClass = New SourceClass

        'create collection object for storing items from a single node
        Dim collNodeItem As New Collection

        sBuiltString = ""
        sXValue = ""
        iListIndex = 0
        iNumNodes = 0
        iXNode = 0

        'basic information for identification information;
        'this template uses the Citation Information template for citing spatial data

        'get citeinfo substring

        'CITATION  ******************************************************************************
        xmlList = xmlOpenID.SelectNodes("/idinfo/citation/citeinfo")

        If xmlList.Count > 0 Then
            sXValue = xmlOpenID.SelectSingleNode("/idinfo/citation/citeinfo").OuterXml
        Else
            sXValue = ""
        End If

        If sXValue <> "" Then
            ' The citeinfo element becomes the root of xmlDocNode, which is why the paths below
            ' start with /citeinfo. xmlDocNode is reloaded for each later section.
            xmlDocNode.LoadXml(sXValue)
            'reset indicators to be declared in frmTabBasicInfo - public Shared variables
            frmTabBasicInfo.bCitationLWork = False
            'initialize flag for successful parsing of a citation
            bCiteO = False
            openCite(xmlDocNode, CiteInfo, bCiteO)

            'populate citation info in frmTabBasicInfo from bCite and CiteInfo
            If bCiteO Then
                '10/10/02 12:22 AM
                'refers to class object for object instance of CiteInfo
                'this looks different than object instance reference to SourceClass
                '   down in openIDtime procedure
                frmTabBasicInfo.objCitation = CiteInfo

                'test if citation also contains a larger work
                xmlList = xmlDocNode.SelectNodes("/citeinfo/lworkcit")
                If xmlList.Count > 0 Then

                    sXValue = xmlDocNode.SelectSingleNode("/citeinfo/lworkcit").InnerXml
                    ' LoadXml needs exactly one root element, so lworkcit must contain a single
                    ' child element; bare text or several children throw here.
                    xmlNodeOL.LoadXml(sXValue)

                    ' openCite puts a new CiteInfo in the variable, so objCitation keeps the main
                    ' citation. The author, date and title shown below are read from it.
                    openCite(xmlNodeOL, CiteInfo, bCiteOL)

                    If bCiteOL Then
                        'the larger work citation may contain information sufficient to build a suitable citation
                        frmTabBasicInfo.bCitationLWork = True
                        frmTabBasicInfo.objCitationLWork = CiteInfo
                    End If

                End If

                f11.txtIDCiteAuth.Text = frmTabBasicInfo.objCitation.Author
                f11.txtIDCiteDate.Text = frmTabBasicInfo.objCitation.PubDate
                f11.txtIDCiteTitle.Text = frmTabBasicInfo.objCitation.Title
            End If

        End If

        'DESCRIPTION **************************************************************************

        xmlList = xmlOpenID.SelectNodes("/idinfo/descript")

        If xmlList.Count > 0 Then
            sXValue = xmlOpenID.SelectSingleNode("/idinfo/descript").OuterXml
        Else
            sXValue = ""
        End If

        If sXValue <> "" Then
            xmlDocNode.LoadXml(sXValue)

            xmlList = xmlDocNode.SelectNodes("/descript/abstract")
            If xmlList.Count > 0 Then
                ' single instance of abstract node
                sXValue = xmlDocNode.SelectSingleNode("/descript/abstract").InnerText
                If sXValue <> "" Then
                    f11.txtAbstract.Text = sXValue
                End If
            End If

            xmlList = xmlDocNode.SelectNodes("/descript/purpose")
            If xmlList.Count > 0 Then
                ' single instance of purpose node
                sXValue = xmlDocNode.SelectSingleNode("/descript/purpose").InnerText
                If sXValue <> "" Then
                    f11.txtPurpose.Text = sXValue
                End If
            End If

            xmlList = xmlDocNode.SelectNodes("/descript/supplinf")
            If xmlList.Count > 0 Then
                ' single instance of supplemental information node
                sXValue = xmlDocNode.SelectSingleNode("/descript/supplinf").InnerText
                If sXValue <> "" Then
                    f11.txtSupplInfo.Text = sXValue
                End If
            End If

        End If

        'TIME PERIOD OF CONTENT ***************************************************************

        xmlList = xmlOpenID.SelectNodes("/idinfo/timeperd")

        If xmlList.Count > 0 Then
            sXValue = xmlOpenID.SelectSingleNode("/idinfo/timeperd").OuterXml
            openIDtime(sXValue)
        End If


        'STATUS OF DATA SET *******************************************************************
        'progress and update

        xmlList = xmlOpenID.SelectNodes("/idinfo/status")

        If xmlList.Count > 0 Then
            sXValue = xmlOpenID.SelectSingleNode("/idinfo/status").OuterXml
        Else
            sXValue = ""
        End If

        If sXValue <> "" Then
            xmlDocNode.LoadXml(sXValue)

            xmlList = xmlDocNode.SelectNodes("/status/progress")
            If xmlList.Count > 0 Then
                sXValue = xmlDocNode.SelectSingleNode("/status/progress").InnerText
                If sXValue <> "" Then
                    ' FindString matches by prefix and ignores case. When nothing matches it
                    ' returns -1, and assigning that clears the selection; update below instead
                    ' appends an unknown value.
                    iListIndex = f11.lboxProg.FindString(sXValue)
                    f11.lboxProg.SelectedIndex = iListIndex
                End If
            End If

            xmlList = xmlDocNode.SelectNodes("/status/update")
            If xmlList.Count > 0 Then
                sXValue = xmlDocNode.SelectSingleNode("/status/update").InnerText
                If sXValue <> "" Then
                    iListIndex = f11.cboxUpdate.FindStringExact(sXValue)
                    If iListIndex = -1 Then
                        f11.cboxUpdate.Items.Add(sXValue)
                        f11.cboxUpdate.SelectedIndex = f11.cboxUpdate.Items.Count - 1
                        'need to add value to list
                    Else
                        f11.cboxUpdate.SelectedIndex = iListIndex
                    End If
                End If
            End If

        End If


        'SPATIAL DOMAIN  **********************************************************************

        xmlList = xmlOpenID.SelectNodes("/idinfo/spdom")

        If xmlList.Count > 0 Then
            sXValue = xmlOpenID.SelectSingleNode("/idinfo/spdom").OuterXml
            openIDspdom(sXValue)
        End If

        'END SPATIAL DOMAIN  ******************************************************************

        'KEYWORDS  ****************************************************************************
        xmlList = xmlOpenID.SelectNodes("/idinfo/keywords")

        If xmlList.Count > 0 Then
            sXValue = xmlOpenID.SelectSingleNode("/idinfo/keywords").OuterXml
            openIDkeywords(sXValue)
        End If

        'END KEYWORDS  ************************************************************************

        'TAXONOMY  ****************************************************************************
        xmlList = xmlOpenID.SelectNodes("/idinfo/taxonomy")

        If xmlList.Count > 0 Then
            sXValue = xmlOpenID.SelectSingleNode("/idinfo/taxonomy").OuterXml
            openIDtaxonomy(sXValue)
        End If
        'END TAXONOMY  ************************************************************************

        'ACCESS CONSTRAINTS  ******************************************************************
        xmlList = xmlOpenID.SelectNodes("/idinfo/accconst")

        ' access constraints   IDAC   txtIDaccess
        If xmlList.Count > 0 Then
            ' Only the first accconst node is used and its text is trimmed; useconst, datacred and
            ' native follow the same rule.
            sXValue = xmlList(0).InnerText.Trim
            f15.txtIDaccess.Text = sXValue
        End If
        'USE CONSTRAINTS    IDUC   txtIDuse
        xmlList = xmlOpenID.SelectNodes("/idinfo/useconst")
        If xmlList.Count > 0 Then
            sXValue = xmlList(0).InnerText.Trim
            f15.txtIDuse.Text = sXValue
        End If

        'xmlOpenID point of contact - author/producer/distributer
        xmlList = xmlOpenID.SelectNodes("/idinfo/ptcontac")

        If xmlList.Count > 0 Then
            ' InnerXml of the first ptcontac is passed, so openContact receives the contact's
            ' child markup without the ptcontac wrapper.
            sXValue = xmlList(0).InnerXml

            '.......................................................................09/23/02

            openContact(sXValue, ContactInfo)
            'place the values of the object instance of the class to 
            'load the values into the class object
            frmTabAccess.objDataContact = ContactInfo
            'load text into form
            If frmTabAccess.objDataContact.PrimaryPerson Then
                f15.txtDataContact.Text = frmTabAccess.objDataContact.Person
            Else
                f15.txtDataContact.Text = frmTabAccess.objDataContact.Organization
            End If

        End If

        'END ACCESS CONSTRAINTS  ******************************************************************

        'GRAPHIC BROWSE INFORMATION  **********************************************************
        '   identification information
        xmlList = xmlOpenID.SelectNodes("/idinfo/browse")

        iNumNodes = xmlList.Count

        ' Every browse node is loaded in document order; crossref and tool entries below are
        ' handled the same way.
        For iXNode = 0 To iNumNodes - 1
            sXValue = xmlList(iXNode).OuterXml

            openIDgraphic(sXValue)

        Next

        'END GRAPHIC BROWSE INFORMATION  ******************************************************

        'DATA CREDIT  *************************************************************************
        xmlList = xmlOpenID.SelectNodes("/idinfo/datacred")

        If xmlList.Count > 0 Then
            f17.txtDScredit.Text = xmlList(0).InnerText.Trim
        End If

        'SECURITY INFORMATION  ****************************************************************
        xmlList = xmlOpenID.SelectNodes("/idinfo/secinfo")

        If xmlList.Count > 0 Then
            sXValue = xmlList(0).OuterXml

            openIDsecurity(sXValue)

        End If

        'NATIVE DATA SET ENVIRONMENT  *********************************************************
        xmlList = xmlOpenID.SelectNodes("/idinfo/native")

        If xmlList.Count > 0 Then
            f17.txtDSenviron.Text = xmlList(0).InnerText.Trim
        End If

        'CROSS REFERENCE -- citecrs   ****************************************************

        xmlList = xmlOpenID.SelectNodes("/idinfo/crossref")
        iNumNodes = xmlList.Count

        For iXNode = 0 To iNumNodes - 1
            sXValue = xmlList(iXNode).OuterXml

            openIDxref(sXValue)
        Next

        'TOOL   *************************************************************************

        xmlList = xmlOpenID.SelectNodes("/idinfo/tool")
        iNumNodes = xmlList.Count

        For iXNode = 0 To iNumNodes - 1
            sXValue = xmlList(iXNode).OuterXml
            openIDtool(sXValue)
        Next

    End Sub

#Region "OpenID subroutines"

    'this group of subroutines will switch between tab sheets of the tab control
    '   some values appear for spatial domain
    '   some values appear for basic information


    Private Sub openIDtime(ByVal sTimeInfo As String)
        Dim xmlTime As XmlDocument
        Dim xmlTimeInfo As XmlDocument
        Dim iTimeNode, iListIndex As Integer
        Dim xmlList As XmlNodeList
        Dim TimeObj As CiteInfo
        Dim srcObjTime As SourceClass
        Dim sXValue As String
        Dim BuiltString As String

        'XML Document which is filtered to include only nodes for time period of content
        'create XmlDocument object for timeinfo
        xmlTime = New XmlDocument
        'create XMLDocument object for timeinfo
        xmlTimeInfo = New XmlDocument
        'create class definition object that gets used in xml document processing
        TimeObj = New CiteInfo
        srcObjTime = New SourceClass
        'create collection object for storing two character method codes
        Dim collTime As New Collection

        ' time period of information   IDTP  ...txtIDTime
        BuiltString = ""
        sXValue = ""
        iListIndex = 0
        iTimeNode = 0

        ' sTimeInfo is the timeperd outer markup, so its root element is timeperd.
        xmlTime.LoadXml(sTimeInfo)
        xmlList = xmlTime.SelectNodes("/timeperd/timeinfo")

        If xmlList.Count > 0 Then
            sXValue = xmlTime.SelectSingleNode("/timeperd/timeinfo").OuterXml
            xmlTimeInfo.LoadXml(sXValue)
            openTimeInfo(xmlTimeInfo, srcObjTime, collTime)
            ' set values on form for calendar or geological
            If srcObjTime.Gregorian Then
                f11.rdoTLocal.Checked = True
            Else
                f11.rdoTGeol.Checked = True
            End If

            ' boolSingle and boolRange together mean an unknown period; neither set means multiple
            ' dates.
            If srcObjTime.boolSingle And srcObjTime.boolRange Then
                f11.rdoTUnknown.Checked = True
            ElseIf srcObjTime.boolSingle And Not srcObjTime.boolRange Then
                f11.rdoTSingle.Checked = True
            ElseIf Not srcObjTime.boolSingle And srcObjTime.boolRange Then
                f11.rdoTRange.Checked = True
            Else
                f11.rdoTMult.Checked = True
            End If

            ' copy the contents of srcObjTime to the object instance of selected time format
            '    it still seems like a "choose speed" or "read optimization" hack to limit
            '    the amount of copying from another object;  put another way,
            '    using the class data in the class code would be easier
            frmTabBasicInfo.IDtimeper = collTime
            BuiltString = ""
            Dim Begin1, End1 As SngDateTime

            ' The checked radio decides the cast. Calendar periods expect SngDateTime items and
            ' geological ones GeolAge, so collTime must hold the type that matches Gregorian.
            If f11.rdoTLocal.Checked Then
                Begin1 = New SngDateTime
                End1 = New SngDateTime

                If f11.rdoTUnknown.Checked Then
                    'clear object instance of collTime  --  build empty collection
                    frmTabBasicInfo.IDtimeper = New Collection
                End If
                If Not f11.rdoTRange.Checked Then
                    'single or multiple dates, hopefully no conversion is necessary or applied use of rdoTUnknown
                    For iTimeNode = 1 To frmTabBasicInfo.IDtimeper.Count
                        Begin1 = CType(frmTabBasicInfo.IDtimeper.Item(iTimeNode), SngDateTime)
                        BuiltString = Begin1.SngDate & "  " & Begin1.TimeOfDay
                        f11.lboxTime.Items.Add(BuiltString)
                    Next
                Else
                    'optionbutton.value = "Range of Dates/Times" is selected
                    Begin1 = CType(frmTabBasicInfo.IDtimeper.Item(1), SngDateTime)
                    End1 = CType(frmTabBasicInfo.IDtimeper.Item(2), SngDateTime)
                    BuiltString = "begin: " & Begin1.SngDate & "  end: " & End1.SngDate
                    f11.lboxTime.Items.Add(BuiltString)
                End If
            Else
                'optionbutton.value = "Local Time" is not selected
                Dim beginG, endG As GeolAge
                beginG = New GeolAge
                endG = New GeolAge

                If f11.rdoTUnknown.Checked Then
                    'clear object instance of collTime  --  build empty collection
                    frmTabBasicInfo.IDtimeper = New Collection
                End If
                If Not f11.rdoTRange.Checked Then
                    For iTimeNode = 1 To frmTabBasicInfo.IDtimeper.Count
                        beginG = CType(frmTabBasicInfo.IDtimeper.Item(iTimeNode), GeolAge)
                        BuiltString = beginG.TimeScale & "  " & beginG.Estim
                        f11.lboxTime.Items.Add(BuiltString)
                    Next
                Else
                    beginG = CType(frmTabBasicInfo.IDtimeper.Item(1), GeolAge)
                    endG = CType(frmTabBasicInfo.IDtimeper.Item(2), GeolAge)
                    BuiltString = "begin: " & beginG.Estim & "  end: " & endG.Estim
                    f11.lboxTime.Items.Add(BuiltString)
                End If
            End If

        End If

        xmlList = xmlTime.SelectNodes("/timeperd/current")

        If xmlList.Count > 0 Then
            sXValue = xmlTime.SelectSingleNode("/timeperd/current").InnerText
            If sXValue <> "" Then
                ' An exact match selects the existing entry; an unknown currentness value is
                ' appended and selected so it is kept.
                iListIndex = f11.cboxCurRef.FindStringExact(sXValue)
                If iListIndex = -1 Then
                    f11.cboxCurRef.Items.Add(sXValue)
                    f11.cboxCurRef.SelectedIndex = f11.cboxCurRef.Items.Count - 1
                    'need to add value to list
                Else
                    f11.cboxCurRef.SelectedIndex = iListIndex
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Clamps a longitude to -180..180 and shows a message for each change. The checks run in
    ''' order: over 180 becomes 179.99999, and exactly 180 becomes 179.99999 only for "W". Below
    ''' -180 becomes -180 in either direction. Examples: 200 W gives 179.99999, 180 E stays 180,
    ''' -190 E gives -180.
    ''' </summary>
    Private Sub adjLongitude(ByRef dValue As Decimal, ByVal sDirect As String)
        Dim sWarning As String
        sWarning = ""

        If dValue > 180.0 Then
            ' to determine value of bounding coordinate according to geographic extent
            '   convert to absolute value = 180 to 
            ' test if longitude is greater than 180 degrees and set to 179.99999
            sWarning = "Longitude of " & dValue.ToString & " is being set to 179.99999"
            MessageBox.Show(sWarning, "Longitude out of bounds", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dValue = 179.99999
        End If

        If dValue = 180.0 And sDirect = "W" Then
            ' to determine value of bounding coordinate according to geographic extent
            '   convert to absolute value = 180 to 
            ' test if longitude is greater than 180 degrees and set to 179.99999
            ' set to 179.99999 always if direction is west  BLM Metadata Standards
            sWarning = "Longitude of " & dValue.ToString & " is being set to 179.99999"
            MessageBox.Show(sWarning, "Longitude out of bounds", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dValue = 179.99999
        End If


        If dValue < -180.0 Then
            ' test if longitude is less than - 180 degrees and set to - 180.0
            sWarning = "Longitude of " & dValue.ToString & " is being set to -180.0"
            MessageBox.Show(sWarning, "Longitude out of bounds", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dValue = -180
        End If
    End Sub

    ''' <summary>
    ''' Clamps latitude to -90..90 and shows a message for each change: 95 becomes 90, -91 becomes
    ''' -90.
    ''' </summary>
    Private Sub adjLatitude(ByRef dValue As Decimal)
        Dim sWarning As String
        sWarning = ""

        If dValue > 90.0 Then
            ' to determine value of bounding coordinate according to geographic extent
            '   convert to absolute value = 90 to 
            ' test if latitude is greater than 90 degrees and set to 90.0
            sWarning = "Latitude of " & dValue.ToString & " is being set to 90.0"
            MessageBox.Show(sWarning, "Latitude out of bounds", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dValue = 90
        End If

        If dValue < -90.0 Then
            ' test if latitude is less than - 90 degrees and set to - 90.0
            sWarning = "Latitude of " & dValue.ToString & " is being set to -90.0"
            MessageBox.Show(sWarning, "Latitude out of bounds", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dValue = -90
        End If
    End Sub


    ''' <summary>
    ''' Loads spdom markup: description, bounding box, altitude range and data-set G-polygons.
    ''' Non-numeric coordinates are reported and replaced by 0 before clamping.
    ''' </summary>
    Private Sub openIDspdom(ByVal sSpaDom As String)
        Dim xmlNodeS As New XmlDocument
        Dim iXML, iRings, iVertex, iList1 As Integer
        Dim sPG, sItem, sOutput As String
        Dim xmlList1, xmlList2 As XmlNodeList
        Dim dVal As Decimal
        sPG = ""
        sItem = ""
        sOutput = ""
        iXML = 0
        iRings = 0
        iList1 = 0
        dVal = 0

        xmlNodeS.LoadXml(sSpaDom)
        xmlList1 = xmlNodeS.SelectNodes("/spdom/descgeog")
        If xmlList1.Count > 0 Then
            f12.txtGeoExt.Text = xmlList1(0).InnerText
        End If

        'use boolean test for existence of bounding boxes  --  IDBC;  IDCC

        xmlList1 = xmlNodeS.SelectNodes("/spdom/bounding")
        iXML = xmlList1.Count

        If iXML > 0 Then
            ' Without a leading slash the path is taken from the document node, so it reaches the
            ' same spdom root as the absolute paths.
            xmlList1 = xmlNodeS.SelectNodes("spdom/bounding/westbc")
            If xmlList1.Count > 0 Then
                sItem = xmlList1(0).InnerText
                Try
                    ' Convert.ToDecimal parses with the current culture, so the decimal separator
                    ' in the file must match it.
                    dVal = Convert.ToDecimal(sItem)
                Catch Except As System.Exception
                    sOutput = "West Bounding Coordinate of " & sItem & " is not a number"
                    MessageBox.Show(sOutput, "Bounding Coordinate input error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dVal = 0
                End Try
                adjLongitude(dVal, "W")
                ' NumericUpDown.Value throws when given a value outside the control's Minimum and
                ' Maximum. The bounding controls must therefore accept the whole clamped range,
                ' -180 to 180 for longitude and -90 to 90 for latitude.
                f12.numWestBC.Value = dVal
            End If   'IDBCW   number

            xmlList1 = xmlNodeS.SelectNodes("spdom/bounding/eastbc")
            If xmlList1.Count > 0 Then
                sItem = xmlList1(0).InnerText
                Try
                    dVal = Convert.ToDecimal(sItem)
                Catch Except As System.Exception
                    sOutput = "East Bounding Coordinate of " & sItem & " is not a number"
                    MessageBox.Show(sOutput, "Bounding Coordinate input error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dVal = 0
                End Try
                adjLongitude(dVal, "E")
                f12.numEastBC.Value = dVal
            End If   'IDBCE   number

            xmlList1 = xmlNodeS.SelectNodes("spdom/bounding/northbc")
            If xmlList1.Count > 0 Then
                sItem = xmlList1(0).InnerText
                Try
                    dVal = Convert.ToDecimal(sItem)
                Catch Except As System.Exception
                    sOutput = "North Bounding Coordinate of " & sItem & " is not a number"
                    MessageBox.Show(sOutput, "Bounding Coordinate input error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dVal = 0
                End Try
                adjLatitude(dVal)
                f12.numNorthBC.Value = dVal
            End If  'IDBCN number

            xmlList1 = xmlNodeS.SelectNodes("spdom/bounding/southbc")
            If xmlList1.Count > 0 Then
                sItem = xmlList1(0).InnerText
                Try
                    dVal = Convert.ToDecimal(sItem)
                Catch Except As System.Exception
                    sOutput = "South Bounding Coordinate of " & sItem & " is not a number"
                    MessageBox.Show(sOutput, "Bounding Coordinate input error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dVal = 0
                End Try
                adjLatitude(dVal)
                f12.numSouthBC.Value = dVal
            End If    'IDBCS  number
        End If

        'boundalt

        xmlList1 = xmlNodeS.SelectNodes("/spdom/bounding/boundalt")
        ' The altitude block is checked on its own; when bounding is absent, boundalt cannot be
        ' found either.
        iXML = xmlList1.Count

        If iXML > 0 Then
            xmlList1 = xmlNodeS.SelectNodes("/spdom/bounding/boundalt/altmin")
            If xmlList1.Count > 0 Then
                sItem = xmlList1(0).InnerText
                Try
                    dVal = Convert.ToDecimal(sItem)
                Catch Except As System.Exception
                    sOutput = "Altitude Minimum of " & sItem & " is not a number"
                    MessageBox.Show(sOutput, "Bounding Altitude input error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dVal = 0
                End Try
                'correct error on value
                If dVal > 1000000 Then
                    dVal = 1000000
                ElseIf dVal < -1000000 Then
                    dVal = -1000000
                End If
                f12.numAltMin.Value = dVal
            End If          'altmin

            xmlList1 = xmlNodeS.SelectNodes("/spdom/bounding/boundalt/altmax")
            If xmlList1.Count > 0 Then
                sItem = xmlList1(0).InnerText
                Try
                    dVal = Convert.ToDecimal(sItem)
                Catch Except As System.Exception
                    sOutput = "Altitude Maximum of " & sItem & " is not a number"
                    MessageBox.Show(sOutput, "Bounding Altitude input error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dVal = 0
                End Try
                'correct error on value
                If dVal > 1000000 Then
                    dVal = 1000000
                ElseIf dVal < -1000000 Then
                    dVal = -1000000
                End If
                f12.numAltMax.Value = dVal
            End If           'altmax

            xmlList1 = xmlNodeS.SelectNodes("/spdom/bounding/boundalt/altunits")
            ' this replaces the use of a negative number as an indicating variable  10/11/02  11:15 am
            If xmlList1.Count > 0 Then
                sItem = xmlList1(0).InnerText
                iList1 = f12.cboxIDaltDistU.FindStringExact(sItem)
                ' An empty unit leaves the selection unchanged, and an unknown non-empty unit is
                ' appended and selected.
                If iList1 = -1 And Not sItem = "" Then
                    f12.cboxIDaltDistU.Items.Add(sItem)
                    f12.cboxIDaltDistU.SelectedIndex = f12.cboxIDaltDistU.Items.Count - 1
                ElseIf iList1 > -1 Then
                    f12.cboxIDaltDistU.SelectedIndex = iList1
                End If
            End If            'altunits

        End If         'vertical information  --  end 10/01/02

        'dsgpoly  --  processing to gather information about groups of points used in dsgpoly
        Dim sTempItem As String
        Dim iOARingCount, iRingCount As Integer
        sTempItem = ""
        iOARingCount = 0
        iRingCount = 0
        iVertex = 0

        xmlList1 = xmlNodeS.SelectNodes("/spdom/dsgpoly")

        iXML = xmlList1.Count - 1

        For iRings = 0 To iXML
            xmlList2 = xmlList1(iRings).SelectNodes("dsgpolyo")
            'reset variables to capture the number of outer and exclusion rings
            sTempItem = ""
            iOARingCount = 0

            If xmlList2.Count > 0 Then
                'increment array counters to index spdom defined group polygons
                iOARingCount = 1

                ' Only the first dsgpolyo of each dsgpoly is used; further outer rings are
                ' ignored.
                sPG = xmlList1(iRings).SelectSingleNode("dsgpolyo").OuterXml

                procGRing(sTempItem, sPG, "outer")
                If sTempItem = "" Then
                    iOARingCount = 0
                End If
            End If

            ' Exclusion rings are read only when the outer ring yielded text, so a polygon without
            ' a usable outer ring adds nothing to either shared list.
            If iOARingCount > 0 Then
                xmlList2 = xmlList1(iRings).SelectNodes("dsgpolyx")

                iRingCount = xmlList2.Count
                For iVertex = 0 To iRingCount - 1
                    sPG = xmlList2(iVertex).OuterXml

                    sTempItem = ""
                    procGRing(sTempItem, sPG, "exclude")

                    If sTempItem = "" Then
                        ' Lowering iRingCount does not shorten the loop, because a VB For bound is
                        ' evaluated once. The final value is the count of exclusion rings that
                        ' yielded text.
                        iRingCount = iRingCount - 1
                    End If
                Next
                ' One entry per dsgpoly whose outer ring produced text: the number of its
                ' exclusion rings that also produced text. sDataSetGPoly gets two items per such
                ' ring, kind then data, outer ring first, so a reader must step through both lists
                ' together.
                frmTabSpatialDomain.sCountGPoly.Add(iRingCount.ToString)

            End If

        Next


    End Sub

    Private Sub procGRing(ByRef s2 As String, ByVal sNode As String, ByVal sType As String)
        ' s2 is the return variable consisting of a potentially large string of key characters 
        '   used to analyze the validity of the original records in handling errors
        Dim sGRing, sGRLat, sGRLon, s1 As String
        Dim dLat, dLon As Decimal
        s1 = ""
        sGRLat = ""
        sGRLon = ""
        dLat = 0
        dLon = 0
        sGRing = ""

        Dim iXML, iRing, iPoint As Integer
        iXML = 0
        iRing = 0
        iPoint = 0

        s1 = ""

        Dim xmlNode1 As New XmlDocument
        Dim iList As XmlNodeList
        ' s2 is cleared first, so the caller sees "" for a ring with no usable gring or points;
        ' openIDspdom uses that to skip the ring.
        s2 = ""
        ' parse 1st terminal node into text for list and terminal node for database
        xmlNode1.LoadXml(sNode)

        If sType = "outer" Then
            iList = xmlNode1.SelectNodes("dsgpolyo/gring")
        Else
            iList = xmlNode1.SelectNodes("dsgpolyx/gring")
        End If

        iXML = iList.Count

        ' A non-empty gring string wins: it is recorded and the method returns before any grngpoin
        ' points are read. An empty or blank gring falls through to the point list.
        If iXML > 0 Then
            s1 = "string"
            s2 = iList(0).InnerText
            s2 = s2.Trim

            If s2 = "" Then
                iXML = 0
            Else
                ' Two entries per ring, kind then text; the count list built in openIDspdom
                ' assumes this pairing.
                frmTabSpatialDomain.sDataSetGPoly.Add(s1)
                frmTabSpatialDomain.sDataSetGPoly.Add(s2)
                If sType = "outer" Then
                    ' The list shows only the kind and the first 32 characters, with delimiters
                    ' widened to two spaces. Left returns the whole string when it is shorter.
                    ' Exclusion rings are stored but not listed.
                    sGRing = s1 & ": " & Microsoft.VisualBasic.Left(s2, 32)
                    sGRing = sGRing.Replace(sPdelim, "  ")
                    f12.lboxGPoly.Items.Add(sGRing)
                End If
                Exit Sub
            End If

        End If

        If sType = "outer" Then
            iList = xmlNode1.SelectNodes("dsgpolyo/grngpoin")
        Else
            iList = xmlNode1.SelectNodes("dsgpolyx/grngpoin")
        End If

        iRing = iList.Count
        s2 = ""

        If iRing > 0 Then
            s1 = "points"

            For iPoint = 0 To iRing - 1
                sGRLat = ""
                sGRLon = ""

                Dim iList1 As XmlNodeList
                iList1 = iList(iPoint).SelectNodes("gringlat")
                If iList1.Count > 0 Then
                    sGRLat = iList1(0).InnerText
                    Try
                        dLat = Convert.ToDecimal(sGRLat)
                    Catch Except As System.Exception
                        sGRLat = ""
                    End Try
                    If sGRLat <> "" Then
                        adjLatitude(dLat)
                        sGRLat = dLat.ToString
                    End If
                End If
                iList1 = iList(iPoint).SelectNodes("gringlon")
                If iList1.Count > 0 Then
                    sGRLon = iList1(0).InnerText
                    'current test for range of longitude only considers all west longitudes
                    '   assumes all longitudes are west;  thus values of 180.0 in this direction
                    '   are problematical
                    Try
                        dLon = Convert.ToDecimal(sGRLon)
                    Catch Except As System.Exception
                        sGRLon = ""
                    End Try
                    If sGRLon <> "" Then
                        ' Every ring longitude is checked as west, so an exact 180 becomes
                        ' 179.99999 even for an eastern point. Values over 180 or under -180 are
                        ' clamped as in the bounding box.
                        adjLongitude(dLon, "W")
                        sGRLon = dLon.ToString
                    End If
                End If

                ' A point is kept only when both coordinates parsed; a point with either value
                ' missing or non-numeric is dropped without a message.
                If Not sGRLat = "" And Not sGRLon = "" Then
                    ' With sPdelim ";", points (40.5, -105.2) and (41, -104) build "40.5 -105.2;41
                    ' -104;", and the trailing delimiter is trimmed below.
                    s2 = s2 & sGRLat & " " & sGRLon & sPdelim
                End If

            Next

            If s2 <> "" Then
                ' eliminate last semicolon  
                s2 = s2.Substring(0, s2.Length - 1)
            End If

        End If

        'save latitude and longitude pairs in an appropriately named object in this class
        If s2 = "" Then
            Exit Sub
        Else
            'save long string to the array sDataSetGPoly
            frmTabSpatialDomain.sDataSetGPoly.Add(s1)
            frmTabSpatialDomain.sDataSetGPoly.Add(s2)

            If sType = "outer" Then
                'record the string array of values for the next list box
                sGRing = s1 & ": " & Microsoft.VisualBasic.Left(s2, 32)
                sGRing = sGRing.Replace(sPdelim, "  ")
                f12.lboxGPoly.Items.Add(sGRing)
            End If
        End If

    End Sub

#End Region



#End Region

End Class
