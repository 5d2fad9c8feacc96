' Reads standard order process, digital form, transfer option, metadata reference, citation,
' contact and time period elements from XML into the program's data objects and into the controls
' of the metadata forms. openStdProc starts one chain: it hands each digform to openDigitForm,
' which calls openASCIIform and hands each digtopt to openDigitTrans. The forms and options go
' into the shared collections of frmTabDistributors, and the callers keep only the returned counts
' as references to them. openMR fills f71 and f73 through readDate and openContact, and openCite,
' openTimeInfo and readGeolAge build citation and time objects, with chkTime checking times
' against intTimeStyle. Values that fail a numeric, date or time check are reported in a message
' box, then blanked or set to Unknown, and loading goes on.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a new StdOrderClass from stdorder XML text and returns it through oProcess. Any
    ''' object the caller passed in is replaced, not updated.
    ''' </summary>
    Private Sub openStdProc(ByVal sOrder As String, ByRef oProcess As StdOrderClass)
        Dim docMP As XmlDocument
        Dim y As Integer
        Dim y1 As Integer
        Dim x, y0 As Integer
        Dim sTemp As String
        Dim colDF As Collection
        Dim oList As XmlNodeList

        docMP = New XmlDocument
        y = 0
        y1 = 0
        x = 0
        y0 = 0
        sTemp = ""
        colDF = New Collection

        ' LoadXml throws on malformed text, and nothing here catches it, so the caller gets the
        ' exception and oProcess is left as it was.
        docMP.LoadXml(sOrder)

        oProcess = New StdOrderClass
        colDF = New Collection

        ' For each simple element only the first match is read, and its text is trimmed. When the
        ' element is missing, the property keeps the StdOrderClass default.
        oList = docMP.SelectNodes("/stdorder/fees")
        If oList.Count > 0 Then
            oProcess.Fees = oList(0).InnerText.Trim
        End If
        oList = docMP.SelectNodes("/stdorder/ordering")
        If oList.Count > 0 Then
            oProcess.Instructions = oList(0).InnerText.Trim
        End If
        oList = docMP.SelectNodes("/stdorder/turnarnd")
        If oList.Count > 0 Then
            oProcess.Turnaround = oList(0).InnerText.Trim
        End If
        ' A non-digital form ends the method at once, so DigitalForms is never set for such an
        ' order, even if digform elements are present too.
        oList = docMP.SelectNodes("/stdorder/nondig")
        If oList.Count > 0 Then
            oProcess.NonDigitalForm = oList(0).InnerText.Trim
            Return
        End If

        ' Each digform is parsed on its own from its OuterXml. openDigitForm stores the form in
        ' frmTabDistributors.cDigitalForm and reports the count, and that number is all the order
        ' keeps.
        oList = docMP.SelectNodes("/stdorder/digform")
        y = oList.Count - 1

        For y0 = 0 To y
            sTemp = oList(y0).OuterXml
            openDigitForm(sTemp, y1)
            ' A zero from openDigitForm means no form was stored, so it is not added as a
            ' reference.
            If y1 > 0 Then
                colDF.Add(y1)
            End If
        Next

        oProcess.DigitalForms = colDF
    End Sub

    ''' <summary>
    ''' Parses one digform and appends a DigitalOrderClass to frmTabDistributors.cDigitalForm.
    ''' iFormVal is set to that collection's count after the add, and openStdProc keeps it as the
    ''' reference. The form is appended even when digtinfo is missing, so a digform with only
    ''' transfer options still yields an entry.
    ''' </summary>
    Private Sub openDigitForm(ByVal sOrder As String, ByRef iFormVal As Integer)
        Dim digi As DigitalOrderClass
        Dim iTotalDat, y, yd As Integer
        Dim colDTO As Collection
        Dim sTemp, sFname As String
        Dim sTotal, sDT As String
        Dim oList As XmlNodeList
        Dim oNode As XmlNodeList
        Dim fTotal As Double
        Dim yv As Boolean
        Dim docXX As XmlDocument

        docXX = New XmlDocument
        sFname = ""
        iTotalDat = 0
        y = 0
        yd = 0
        sTotal = ""
        sTemp = ""
        sDT = ""
        fTotal = 0.0
        yv = False
        digi = New DigitalOrderClass
        colDTO = New Collection

        docXX.LoadXml(sOrder)
        colDTO = New Collection

        '   Digital Transfer Information:  Probably only one
        iFormVal = 0

        ' Only the first digtinfo is read. Every child of it is optional and leaves its property
        ' at the default when absent.
        oList = docXX.SelectNodes("/digform/digtinfo")
        If oList.Count > 0 Then
            oNode = oList(0).SelectNodes("formname")
            If oNode.Count > 0 Then
                digi.FormatName = oNode(0).InnerText.Trim
            End If
            ' yv records whether any version was read. A version number takes precedence: formverd
            ' is read only when there is no formvern, so at most one of FormatVNum and FormatVDate
            ' is set here.
            yv = False
            oNode = oList(0).SelectNodes("formvern")
            iTotalDat = oNode.Count
            If iTotalDat > 0 Then
                digi.FormatVNum = oNode(0).InnerText.Trim
                yv = True
            Else
                oNode = oList(0).SelectNodes("formverd")
                If oNode.Count > 0 Then
                    digi.FormatVDate = oNode(0).InnerText.Trim
                    yv = True
                End If
            End If
            oNode = oList(0).SelectNodes("formspec")
            If oNode.Count > 0 Then
                digi.FormatSpec = oNode(0).InnerText.Trim
                ' With a specification but no version number or date, FormatVNum gets a fixed
                ' pointer text so the version is not left empty.
                If Not yv Then
                    digi.FormatVNum = "see Format Specification"
                End If
            End If
            oNode = oList(0).SelectNodes("asciistr")
            If oNode.Count > 0 Then
                sFname = oNode(0).OuterXml
                ' The whole asciistr element goes to openASCIIform, which fills the ASCII
                ' structure properties of this same digi object.
                openASCIIform(sFname, digi)
            End If
            oNode = oList(0).SelectNodes("formcont")
            If oNode.Count > 0 Then
                digi.FormatInfo = oNode(0).InnerText.Trim
            End If
            oNode = oList(0).SelectNodes("filedec")
            If oNode.Count > 0 Then
                digi.Decompress = oNode(0).InnerText.Trim
            End If
            ' From here on yv is reused as the success flag of realCheck. The version logic above
            ' has already used its earlier value.
            sDT = "Distribution Information"
            oNode = oList(0).SelectNodes("transize")
            If oNode.Count > 0 Then
                sTotal = oNode(0).InnerText.Trim
                ' realCheck turns the text into fTotal and sets yv to say whether that worked. A
                ' positive value is stored in its .NET string form, so "1.50" becomes "1.5". Zero,
                ' a negative or unparsable text is reported and stored as an empty string.
                realCheck(sTotal, fTotal, yv)
                If yv Then
                    If fTotal > 0.0 Then
                        sTotal = fTotal.ToString
                    Else
                        sTemp = "Transfer Size of " & sTotal & " is not > 0.0." & vbCrLf
                        sTemp += "Value set to blank."

                        MessageBox.Show(sTemp, sDT, MessageBoxButtons.OK, _
                              MessageBoxIcon.Error)
                        sTotal = ""
                    End If
                Else
                    sTemp = "Transfer Size of " & sTotal & " could not be converted to a number."


                    MessageBox.Show(sTemp, sDT, MessageBoxButtons.OK, _
                          MessageBoxIcon.Error)

                    sTotal = ""
                End If
                digi.TransferSize = sTotal
            End If
        End If

        ' Each digtopt becomes a DTransOption in frmTabDistributors.cDTransOpt through
        ' openDigitTrans. Only the nonzero counts it returns are collected as references.
        oList = docXX.SelectNodes("/digform/digtopt")
        iTotalDat = oList.Count - 1

        For y = 0 To iTotalDat
            sFname = oList(y).OuterXml
            openDigitTrans(sFname, yd)
            If yd > 0 Then
                colDTO.Add(yd)
            End If
        Next
        ' TransOptions is assigned only when at least one option was stored, so a form without
        ' options keeps the property's default rather than an empty collection.
        If colDTO.Count > 0 Then
            digi.TransOptions = colDTO
        End If

        ' The returned count is the reference that openStdProc keeps, so entries in cDigitalForm
        ' must not be removed or reordered while such references exist.
        frmTabDistributors.cDigitalForm.Add(digi)
        iFormVal = frmTabDistributors.cDigitalForm.Count
    End Sub

    ''' <summary>
    ''' Fills the ASCII file structure properties of oDigiForm from asciistr XML text. ASCIIstruct
    ''' is set to True whenever any structure value is found. A header count that fails its check
    ''' does not set it.
    ''' </summary>
    Private Sub openASCIIform(ByVal sASCII As String, ByRef oDigiForm As DigitalOrderClass)
        Dim docAX As XmlDocument
        Dim iNumNum, x, y, yda As Integer
        Dim sTemp, sHold1, sTemp1, sTD As String
        Dim oList, oNode As XmlNodeList
        Dim sCol As System.Collections.Specialized.StringCollection
        Dim sTdelim, sKdelim As String
        Dim sArray As String()
        Dim yF As Boolean

        docAX = New XmlDocument
        iNumNum = 0
        x = 0
        y = 0
        yda = 0
        sTemp = ""
        sHold1 = ""
        sTD = ""
        ' Within this method these locals shadow any like-named member. They are the type tags
        ' stored in a data field record: "delim" for a delimited field, "width" for a fixed-width
        ' field.
        sTdelim = "delim"
        sKdelim = "width"
        sCol = New System.Collections.Specialized.StringCollection
        yF = False

        docAX.LoadXml(sASCII)

        sCol = New System.Collections.Specialized.StringCollection

        ' Simple children are read from their first match only and trimmed. A missing element
        ' leaves its property untouched.
        oList = docAX.SelectNodes("/asciistr/recdel")
        If oList.Count > 0 Then
            oDigiForm.ASCIIstruct = True
            oDigiForm.RecordDelim = oList(0).InnerText.Trim
        End If
        sTD = "Distribution Information"

        ' The header line count must be a positive integer, so "3" is stored as "3". "0", a
        ' negative or non-numeric text is reported and stored as an empty string, and ASCIIstruct
        ' is not set by it.
        oList = docAX.SelectNodes("/asciistr/numheadl")
        If oList.Count > 0 Then
            sHold1 = oList(0).InnerText.Trim
            chkInteger(sHold1, iNumNum, yF)
            If yF Then
                If iNumNum > 0 Then
                    sHold1 = iNumNum.ToString
                    oDigiForm.ASCIIstruct = True
                Else
                    sTemp = "ASCII File Structure" & vbCrLf
                    sTemp += "Number of Header Lines of " & sHold1 & " is not > 0." & vbCrLf
                    sTemp += "Value set to blank."

                    MessageBox.Show(sTemp, sTD, MessageBoxButtons.OK, _
                          MessageBoxIcon.Error)
                    sHold1 = ""
                End If
            Else
                sTemp = "ASCII File Structure" & vbCrLf
                sTemp += "Number of Header Lines of " & sHold1 & " could not be converted to a number."

                MessageBox.Show(sTemp, sTD, MessageBoxButtons.OK, _
                      MessageBoxIcon.Error)
                sHold1 = ""
            End If
            oDigiForm.NumHeaders = sHold1
        End If

        oList = docAX.SelectNodes("/asciistr/deschead")
        If oList.Count > 0 Then
            oDigiForm.ASCIIstruct = True
            oDigiForm.Header = oList(0).InnerText.Trim
        End If
        oList = docAX.SelectNodes("/asciistr/orienta")
        If oList.Count > 0 Then
            oDigiForm.ASCIIstruct = True
            oDigiForm.Orientation = oList(0).InnerText.Trim
        End If
        oList = docAX.SelectNodes("/asciistr/casesens")
        If oList.Count > 0 Then
            oDigiForm.ASCIIstruct = True
            oDigiForm.CaseSensitive = oList(0).InnerText.Trim
        End If
        oList = docAX.SelectNodes("/asciistr/authent")
        If oList.Count > 0 Then
            oDigiForm.ASCIIstruct = True
            oDigiForm.Authentic = oList(0).InnerText.Trim
        End If
        oList = docAX.SelectNodes("/asciistr/quotech")
        If oList.Count > 0 Then
            oDigiForm.ASCIIstruct = True
            oDigiForm.QuoteChar = oList(0).InnerText.Trim
        End If
        ' Each datafiel becomes one string record in sCol: name, sPdelim, missing value, sPdelim,
        ' then a type tag, sPdelim and width or delimiter. For name "A", no missing value and
        ' dfwidth 5, that gives "A", "", "width", "5" when split on sPdelim.
        oList = docAX.SelectNodes("/asciistr/datafiel")
        y = oList.Count - 1

        For x = 0 To y
            sTemp1 = ""
            sHold1 = ""
            oNode = oList(x).SelectNodes("dfieldnm")
            If oNode.Count > 0 Then
                sHold1 = oNode(0).InnerText.Trim
            End If
            ' Name and missing value are always appended, even when empty, so they keep positions
            ' 0 and 1 of the record.
            sTemp1 &= sHold1 & sPdelim
            sHold1 = ""
            oNode = oList(x).SelectNodes("missingv")
            If oNode.Count > 0 Then
                sHold1 = oNode(0).InnerText.Trim
            End If
            sTemp1 &= sHold1 & sPdelim
            sHold1 = ""
            ' A dfwidthd delimiter is stored as given, with no check. A dfwidth is read only when
            ' there is no dfwidthd, and it must be a positive integer. A failed width appends
            ' nothing at all, not even its tag.
            oNode = oList(x).SelectNodes("dfwidthd")
            yda = oNode.Count
            If yda > 0 Then
                sHold1 = oNode(0).InnerText.Trim
                sTemp1 &= sTdelim & sPdelim & sHold1
            ElseIf oList(x).SelectNodes("dfwidth").Count > 0 Then
                oNode = oList(x).SelectNodes("dfwidth")
                sHold1 = oNode(0).InnerText.Trim
                chkInteger(sHold1, yda, yF)
                If yF Then
                    If yda > 0 Then
                        sHold1 = yda.ToString
                        sTemp1 &= sKdelim & sPdelim & sHold1
                    Else
                        sTemp = "ASCII File Structure" & vbCrLf
                        sTemp += "Data Field Width of " & sHold1 & " is not > 0." & vbCrLf
                        sTemp += "Value set to blank."

                        MessageBox.Show(sTemp, sTD, MessageBoxButtons.OK, _
                              MessageBoxIcon.Error)
                        sHold1 = ""
                    End If
                Else
                    sTemp = "ASCII File Structure" & vbCrLf
                    sTemp += "Data Field Width of " & sHold1 & " could not be converted to a number."

                    MessageBox.Show(sTemp, sTD, MessageBoxButtons.OK, _
                          MessageBoxIcon.Error)
                    sHold1 = ""
                End If
            End If
            ' A record without a valid width or delimiter splits into three parts, for example
            ' "A", "" and "". The extra sPdelim makes four parts, so readers of DataFields can
            ' count on four fields.
            sArray = Split(sTemp1, sPdelim)
            yda = sArray.GetLength(0)
            If yda < 4 Then
                sTemp1 &= sPdelim
            End If
            ' Records of three characters or fewer are dropped, so a data field with neither a
            ' name nor a missing value is normally left out.
            If sTemp1.Length > 3 Then
                sCol.Add(sTemp1)
            End If
        Next
        ' DataFields is replaced only when at least one record was built. Otherwise any earlier
        ' value on oDigiForm stays.
        If sCol.Count > 0 Then
            oDigiForm.ASCIIstruct = True
            oDigiForm.DataFields = sCol
        End If

    End Sub

    ''' <summary>
    ''' Parses one digtopt into a DTransOption, stores it in frmTabDistributors.cDTransOpt and
    ''' returns that collection's count through iTransVal. When neither onlinopt nor offoptn is
    ''' present, nothing is stored and iTransVal stays 0, which openDigitForm skips.
    ''' </summary>
    Private Sub openDigitTrans(ByVal sOption As String, ByRef iTransVal As Integer)
        Dim docOX As XmlDocument
        Dim x, y, yd, yv As Integer
        Dim oDTO As DTransOption
        Dim fTotal As Double
        Dim yDT As Boolean
        Dim sTD, sSum, sTemp, sDT As String
        Dim oList, oNode, oListR As XmlNodeList

        docOX = New XmlDocument
        x = 0
        y = 0
        yd = 0
        yv = 0
        fTotal = 0.0
        yDT = False
        sTD = ""
        sSum = ""
        sTemp = ""
        sDT = ""
        oDTO = New DTransOption

        docOX.LoadXml(sOption)

        oDTO = New DTransOption


        iTransVal = 0

        ' An online option is checked first and returns at once. If a digtopt holds both kinds,
        ' the offline part is ignored.
        oList = docOX.SelectNodes("/digtopt/onlinopt")
        If oList.Count > 0 Then
            oDTO.boolOnline = True
            oNode = oList(0).SelectNodes("accinstr")
            If oNode.Count > 0 Then
                oDTO.Access = oNode(0).InnerText.Trim
            End If
            oNode = oList(0).SelectNodes("oncomp")
            If oNode.Count > 0 Then
                oDTO.ComputerOS = oNode(0).InnerText.Trim
            End If
            ' Every non-empty network resource name is appended and followed by sKdelim, so two
            ' names give "a" & sKdelim & "b" & sKdelim. This sKdelim is not the local of
            ' openASCIIform, which is declared only there.
            oNode = oList(0).SelectNodes("computer/networka/networkr")
            y = oNode.Count - 1
            sTemp = ""
            For x = 0 To y
                sTD = oNode(x).InnerText.Trim
                If sTD <> "" Then
                    sTemp &= sTD & sKdelim
                End If
            Next
            oDTO.NetworkName = sTemp
            ' The stored option is referenced only by its position, the count taken right after
            ' the add.
            frmTabDistributors.cDTransOpt.Add(oDTO)
            iTransVal = frmTabDistributors.cDTransOpt.Count
            Return
        End If

        ' The offline branch sets boolOffline. The online properties are never filled for this
        ' option.
        oList = docOX.SelectNodes("/digtopt/offoptn")
        If oList.Count > 0 Then
            oDTO.boolOffline = True

            oNode = oList(0).SelectNodes("offmedia")
            If oNode.Count > 0 Then
                oDTO.OfflineMedia = oNode(0).InnerText.Trim
            End If
            oNode = oList(0).SelectNodes("reccap")
            If oNode.Count > 0 Then
                sDT = "Distribution Information"
                ' Each recording density must be a positive real number. For "6250" and "0", the
                ' "0" is reported and dropped, and RecDensity becomes "6250" followed by sKdelim.
                oListR = oNode(0).SelectNodes("recden")
                y = oListR.Count - 1
                sTemp = ""
                For x = 0 To y
                    sTD = oListR(x).InnerText.Trim
                    ' realCheck sets fTotal and yDT for each density, so one bad value neither
                    ' stops the loop nor changes the others.
                    realCheck(sTD, fTotal, yDT)
                    If yDT Then
                        If fTotal > 0.0 Then
                            sTD = fTotal.ToString
                        Else
                            sSum = "Recording Density of " & sTD & " is not > 0.0." & vbCrLf
                            sSum += "Value set to blank."

                            MessageBox.Show(sSum, sDT, MessageBoxButtons.OK, _
                                  MessageBoxIcon.Error)
                            sTD = ""
                        End If
                    Else
                        sSum = "Recording Density of " & sTD & " could not be converted to a number."

                        MessageBox.Show(sSum, sDT, MessageBoxButtons.OK, _
                              MessageBoxIcon.Error)
                        sTD = ""
                    End If

                    If sTD <> "" Then
                        sTemp &= sTD & sKdelim
                    End If
                Next
                ' RecDensity is set only when a density survived the checks. DensityUnits is read
                ' even when all densities were rejected.
                If sTemp <> "" Then
                    oDTO.RecDensity = sTemp
                End If
                oListR = oNode(0).SelectNodes("recdenu")
                If oListR.Count > 0 Then
                    oDTO.DensityUnits = oListR(0).InnerText.Trim
                End If
            End If
            ' Recording formats are joined the same way as the densities, each non-empty one
            ' followed by sKdelim. Unlike RecDensity, RecFormat is assigned even when the result
            ' is empty.
            oNode = oList(0).SelectNodes("recfmt")
            y = oNode.Count - 1
            sTemp = ""
            For x = 0 To y
                sTD = oNode(x).InnerText.Trim
                If sTD <> "" Then
                    sTemp &= sTD & sKdelim
                End If
            Next
            oDTO.RecFormat = sTemp
            oNode = oList(0).SelectNodes("compat")
            If oNode.Count > 0 Then
                oDTO.Compatible = oNode(0).InnerText.Trim
            End If
            frmTabDistributors.cDTransOpt.Add(oDTO)
            iTransVal = frmTabDistributors.cDTransOpt.Count
            Return
        End If
    End Sub

    ''' <summary>
    ''' Loads the metadata reference section of an XML document straight into the controls of f71
    ''' and f73, and the contact into frmTabMetadataInformation.objMRcontact. An element that is
    ''' absent leaves its control unchanged.
    ''' </summary>
    Private Sub openMR(ByVal xmlOpenMR As XmlDocument)
        Dim sLook, sTemp As String
        Dim iy, iz, y0 As Integer
        Dim xCon As ContactInfo
        Dim status As Boolean
        Dim yupd, mupd, dupd As Integer
        Dim oListM, oNodeM As XmlNodeList

        oListM = xmlOpenMR.SelectNodes("/metainfo/metd")
        sLook = ""
        sTemp = ""
        iz = 0
        iy = 0
        y0 = 0
        yupd = 0
        mupd = 0
        dupd = 0
        status = False
        xCon = New ContactInfo

        '   3.1

        If oListM.Count > 0 Then
            sLook = oListM(0).InnerText.Trim
            ' readDate always returns a usable year, month and day, but they are applied only when
            ' status is True. A bad date therefore leaves the picker at its current value.
            readDate(sLook, yupd, mupd, dupd, status)
            If status Then
                f71.dtPick1.Value = New Date(yupd, mupd, dupd)
            End If
        End If

        '   3.2
        oListM = xmlOpenMR.SelectNodes("/metainfo/metrd")
        If oListM.Count > 0 Then
            sLook = oListM(0).InnerText.Trim
            readDate(sLook, yupd, mupd, dupd, status)
            If status Then
                f71.chkRevDate.Checked = True
                f71.dtPick2.Value = New Date(yupd, mupd, dupd)
            End If
        End If

        '   3.3
        oListM = xmlOpenMR.SelectNodes("/metainfo/metfrd")
        If oListM.Count > 0 Then
            sLook = oListM(0).InnerText.Trim
            readDate(sLook, yupd, mupd, dupd, status)
            If status Then
                f71.chkFRevDate.Checked = True
                f71.dtPick3.Value = New Date(yupd, mupd, dupd)
            End If
        End If

        '   3.4
        xCon = New ContactInfo
        ' openContact rebuilds xCon from the first cntinfo. The text box then shows the person for
        ' a person-primary contact and the organization otherwise.
        oListM = xmlOpenMR.SelectNodes("/metainfo/metc/cntinfo")
        If oListM.Count > 0 Then
            sTemp = oListM(0).OuterXml
            openContact(sTemp, xCon)
            frmTabMetadataInformation.objMRcontact = xCon
            If frmTabMetadataInformation.objMRcontact.PrimaryPerson Then
                f71.txtMRcontact.Text = frmTabMetadataInformation.objMRcontact.Person
            Else
                f71.txtMRcontact.Text = frmTabMetadataInformation.objMRcontact.Organization
            End If
        End If

        '   3.5

        oListM = xmlOpenMR.SelectNodes("/metainfo/metstdn")
        If oListM.Count > 0 Then
            sLook = oListM(0).InnerText.Trim
            ' The plural spelling of the standard's name is turned into the singular, so both
            ' spellings select the same entry.
            If sLook = "FGDC Content Standards for Digital Geospatial Metadata" Then
                sLook = "FGDC Content Standard for Digital Geospatial Metadata"
            End If
            ' An empty value selects the first item. A value not in the list is added and
            ' selected, so an unknown name in the file survives a load and save.
            iz = f71.cboxStdName.FindStringExact(sLook)
            If sLook = "" Then
                f71.cboxStdName.SelectedIndex = 0
            ElseIf iz = -1 Then
                f71.cboxStdName.Items.Add(sLook)
                f71.cboxStdName.SelectedIndex = f71.cboxStdName.Items.Count - 1
            Else
                f71.cboxStdName.SelectedIndex = iz
            End If
        End If

        '   3.6
        oListM = xmlOpenMR.SelectNodes("/metainfo/metstdv")
        If oListM.Count > 0 Then
            sLook = oListM(0).InnerText.Trim
            iz = f71.cboxStdVer.FindStringExact(sLook)
            If sLook = "" Then
                f71.cboxStdVer.SelectedIndex = 0
            ElseIf iz = -1 Then
                f71.cboxStdVer.Items.Add(sLook)
                f71.cboxStdVer.SelectedIndex = f71.cboxStdVer.Items.Count - 1
            Else
                f71.cboxStdVer.SelectedIndex = iz
            End If
        End If

        '   4.0
        oListM = xmlOpenMR.SelectNodes("/metainfo/metac")
        If oListM.Count > 0 Then
            sLook = oListM(0).InnerText.Trim
            f73.txtMRaccess.Text = sLook
        End If

        oListM = xmlOpenMR.SelectNodes("/metainfo/metuc")
        If oListM.Count > 0 Then
            sLook = oListM(0).InnerText.Trim
            f73.txtMRuse.Text = sLook
        End If

        oListM = xmlOpenMR.SelectNodes("/metainfo/metsi")
        If oListM.Count > 0 Then
            oNodeM = oListM(0).SelectNodes("metscs")
            If oNodeM.Count > 0 Then
                sLook = oNodeM(0).InnerText.Trim
                f73.txtMRClassSys.Text = sLook
            End If
            oNodeM = oListM(0).SelectNodes("metsc")
            If oNodeM.Count > 0 Then
                sLook = oNodeM(0).InnerText.Trim
                ' Here an empty classification clears the selection with -1 instead of picking
                ' item 0, unlike the standard name and version lists.
                iz = f73.cboxMRClass.FindStringExact(sLook)
                If sLook = "" Then
                    f73.cboxMRClass.SelectedIndex = -1
                ElseIf iz = -1 Then
                    f73.cboxMRClass.Items.Add(sLook)
                    f73.cboxMRClass.SelectedIndex = f73.cboxMRClass.Items.Count - 1
                Else
                    f73.cboxMRClass.SelectedIndex = iz
                End If
            End If
            oNodeM = oListM(0).SelectNodes("metshd")
            If oNodeM.Count > 0 Then
                sLook = oNodeM(0).InnerText.Trim
                f73.txtMRSecDesc.Text = sLook
            End If
        End If
    End Sub

    ''' <summary>
    ''' Parses a yyyymmdd text into year, month and day and sets bCheck when they form a real
    ''' calendar date. The outputs start at 2004, 1, 1, so a missing month or day falls back to 1.
    ''' </summary>
    Private Sub readDate(ByVal s1 As String, ByRef iYr As Integer, ByRef iMonth As Integer, _
             ByRef iDay As Integer, ByRef bCheck As Boolean)
        Dim sTemp, sTitle As String
        Dim iTemp As Integer

        iTemp = 0
        sTemp = ""
        sTitle = ""
        iYr = 2004
        iMonth = 1
        iDay = 1
        bCheck = False

        ' Texts longer than eight characters are cut to the first eight after a warning and then
        ' still parsed. Texts shorter than four are rejected and leave bCheck False.
        If s1.Length > 8 Then
            s1 = Strings.Left(s1, 8)
            sTemp = "Metadata date too long." & vbCrLf & _
                "Will attempt to process truncated value."
            sTitle = "Metadata Reference Information error"

            MessageBox.Show(sTemp, sTitle, MessageBoxButtons.OK, _
                  MessageBoxIcon.Error)
        ElseIf s1.Length < 4 Then
            bCheck = False
            sTemp = "Metadata date too short." & vbCrLf & _
                "No date will be processed."
            sTitle = "Metadata Reference Information error"

            MessageBox.Show(sTemp, sTitle, MessageBoxButtons.OK, _
                  MessageBoxIcon.Error)
            Return
        End If
        ' chkInteger sets bCheck for the whole text. The parts are converted only after that check
        ' passes, so Convert.ToInt32 gets digit text.
        chkInteger(s1, iTemp, bCheck)
        If bCheck Then
            ' "20230515" gives year 2023, month 5, day 15. "202305" gives 2023, 5 and the default
            ' day 1. A seven-character text reads its last single character as the day.
            iYr = Convert.ToInt32(Strings.Left(s1, 4))
            If s1.Length > 4 Then
                iMonth = Convert.ToInt32(Mid(s1, 5, 2))
            End If
            If s1.Length > 6 Then
                iDay = Convert.ToInt32(Mid(s1, 7, 2))
            End If
            ' OrElse matters here: Date.DaysInMonth throws for a month outside 1 to 12, and it is
            ' reached only after the month has been checked. An impossible date such as 20230231
            ' gives bCheck False with no message.
            If iYr < 1 OrElse iMonth < 1 OrElse iMonth > 12 OrElse iDay < 1 OrElse _
                    iDay > Date.DaysInMonth(iYr, iMonth) Then
                bCheck = False
            End If
        Else
            sTemp = "Metadata date not an integer." & vbCrLf & _
                "No date will be processed."
            sTitle = "Metadata Reference Information error"

            MessageBox.Show(sTemp, sTitle, MessageBoxButtons.OK, _
                  MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Builds a new CiteInfo from a citeinfo document. Unlike the other readers, its text values
    ''' are not trimmed. bCheck is set to True at the end whenever the method completes, whatever
    ''' evalDate reported.
    ''' </summary>
    Private Sub openCite(ByVal xmlCiteNode As XmlDocument, ByRef oCite As CiteInfo, ByRef bCheck As Boolean)

        Dim oListXX As XmlNodeList
        Dim sDum, sTemp, sTitle As String
        Dim iNumNum, y As Integer

        '   initialize
        sDum = ""
        sTitle = ""
        sTemp = ""
        iNumNum = 0
        y = 0
        bCheck = False
        oCite = New CiteInfo()

        sDum = ""

        ' All originators are joined with line breaks, and fixStringCrLf then removes the trailing
        ' break and any empty lines. "A" and "B" become "A" & vbCrLf & "B".
        oListXX = xmlCiteNode.SelectNodes("/citeinfo/origin")
        iNumNum = oListXX.Count - 1

        For y = 0 To iNumNum
            sDum &= oListXX(y).InnerText & vbCrLf
        Next

        ' Only a citeinfo with no origin elements becomes "Unknown". Origins whose text is all
        ' empty give sDum = vbCrLf, which fixStringCrLf turns into an empty author.
        If sDum = "" Then
            oCite.Author = "Unknown"
        Else
            oCite.Author = fixStringCrLf(sDum)
        End If

        oListXX = xmlCiteNode.SelectNodes("/citeinfo/pubdate")
        If oListXX.Count > 0 Then
            sDum = oListXX(0).InnerText
            If sDum = "Unpublished Material" Then
                sDum = "Unpublished material"
            End If
            ' "Unknown", "Unpublished material" and an empty date (none given) are stored as they
            ' are. Any other value must pass evalDate or it becomes "Unknown".
            Select Case sDum
                Case "Unknown", ""
                Case "Unpublished material"
                Case Else
                    ' evalDate writes its verdict into bCheck. The final assignment at the end of
                    ' openCite overwrites it, so bCheck does not tell callers whether the date was
                    ' valid.
                    evalDate(sDum, bCheck)
                    If bCheck Then
                    Else
                        sTitle = "Citation Info—Publication Date error"
                        sTemp = sDum & "  is not in correct date format."
                        sTemp += " Date set to Unknown."

                        MessageBox.Show(sTemp, sTitle, MessageBoxButtons.OK, _
                              MessageBoxIcon.Error)
                        sDum = "Unknown"
                    End If
            End Select
        Else
            sDum = "Unknown"
        End If

        oCite.PubDate = sDum

        oListXX = xmlCiteNode.SelectNodes("/citeinfo/pubtime")
        sDum = ""
        If oListXX.Count > 0 Then
            sDum = oListXX(0).InnerText
            ' chkTime may replace the time with "Unknown" and always trims it, so PubTime gets the
            ' checked text.
            chkTime(sDum)
        End If

        oCite.PubTime = sDum

        oListXX = xmlCiteNode.SelectNodes("/citeinfo/title")
        sDum = ""
        If oListXX.Count > 0 Then
            sDum = oListXX(0).InnerText
        End If

        oCite.Title = sDum

        oListXX = xmlCiteNode.SelectNodes("/citeinfo/edition")
        sDum = ""
        If oListXX.Count > 0 Then
            sDum = oListXX(0).InnerText
        End If

        oCite.Edition = sDum

        oListXX = xmlCiteNode.SelectNodes("/citeinfo/geoform")
        sDum = ""
        If oListXX.Count > 0 Then
            sDum = oListXX(0).InnerText
        End If

        oCite.Geoform = sDum

        oListXX = xmlCiteNode.SelectNodes("/citeinfo/serinfo/sername")
        sDum = ""
        If oListXX.Count > 0 Then
            sDum = oListXX(0).InnerText
        End If

        oCite.SerialName = sDum

        oListXX = xmlCiteNode.SelectNodes("/citeinfo/serinfo/issue")
        sDum = ""
        If oListXX.Count > 0 Then
            sDum = oListXX(0).InnerText
        End If

        oCite.Issue = sDum

        oListXX = xmlCiteNode.SelectNodes("/citeinfo/pubinfo/pubplace")
        sDum = ""
        If oListXX.Count > 0 Then
            sDum = oListXX(0).InnerText
        End If

        oCite.PubPlace = sDum

        oListXX = xmlCiteNode.SelectNodes("/citeinfo/pubinfo/publish")
        sDum = ""
        If oListXX.Count > 0 Then
            sDum = oListXX(0).InnerText
        End If

        oCite.Publisher = sDum

        oListXX = xmlCiteNode.SelectNodes("/citeinfo/othercit")
        sDum = ""
        If oListXX.Count > 0 Then
            sDum = oListXX(0).InnerText
        End If

        oCite.OtherCit = sDum

        sDum = ""
        oListXX = xmlCiteNode.SelectNodes("/citeinfo/onlink")
        iNumNum = oListXX.Count - 1
        For y = 0 To iNumNum
            ' Each link is followed by CrLf; fixStringCrLf then drops the empty lines, so no line
            ' break is left after the last link to be written back and grow at each save.
            sDum &= oListXX(y).InnerText & vbCrLf
        Next

        oCite.URLink = fixStringCrLf(sDum)


        bCheck = True
    End Sub

    ''' <summary>
    ''' Removes empty lines from a CrLf-separated text by splitting, skipping empty pieces and
    ''' joining the rest with CrLf. "A" &amp; vbCrLf &amp; vbCrLf &amp; "B" &amp; vbCrLf gives "A"
    ''' &amp; vbCrLf &amp; "B". Lines of spaces are not empty and are kept.
    ''' </summary>
    Private Function fixStringCrLf(ByVal strInput As String) As String
        Dim i, J As Integer
        Dim sArray As String()
        Dim strSep As String
        Dim bCheck As Boolean

        i = 0
        J = 0
        bCheck = False
        strSep = vbCrLf

        If Len(strInput) = 0 Then
            Return strInput
        End If
        sArray = Split(strInput, strSep)
        i = sArray.GetLength(0)
        strInput = ""
        bCheck = False
        ' bCheck marks whether a piece has been written yet, so a break goes only between kept
        ' pieces and never before the first.
        For J = 0 To i - 1
            If sArray(J) <> "" Then
                If bCheck Then
                    strInput &= vbCrLf & sArray(J)
                Else
                    strInput = sArray(J)
                    bCheck = True
                End If
            End If
        Next
        Return strInput
    End Function
    ''' <summary>
    ''' Reads a cntinfo element into a new ContactInfo. Several address lines of one cntaddr are
    ''' joined by line breaks, since they are written back as one address.
    ''' </summary>
    Private Sub openContact(ByVal sCntInfo As String, ByRef oCon As ContactInfo)
        Dim xmlCon As New XmlDocument
        Dim xNode As XmlNode
        Dim sAddress As String
        oCon = New ContactInfo
        xmlCon.LoadXml(sCntInfo)
        ' A person-primary block is looked for first. Only when it is missing is an
        ' organization-primary block used, and PrimaryPerson records which one was found.
        xNode = xmlCon.SelectSingleNode("/cntinfo/cntperp")
        oCon.PrimaryPerson = xNode IsNot Nothing
        If xNode Is Nothing Then xNode = xmlCon.SelectSingleNode("/cntinfo/cntorgp")
        If xNode IsNot Nothing Then
            oCon.Person = nodeText(xNode, "cntper")
            oCon.Organization = nodeText(xNode, "cntorg")
        End If
        xNode = xmlCon.DocumentElement
        oCon.Position = nodeText(xNode, "cntpos")
        ' Each cntaddr becomes one address record of six sPdelim-separated fields: type, address,
        ' city, state, postal code and country. Missing parts are empty fields, so the field
        ' positions never shift.
        For Each xAddr As XmlNode In xNode.SelectNodes("cntaddr")
            sAddress = ""
            For Each xLine As XmlNode In xAddr.SelectNodes("address")
                If sAddress <> "" Then sAddress &= vbCrLf
                sAddress &= xLine.InnerText.Trim
            Next
            oCon.AddressAdd(nodeText(xAddr, "addrtype") & sPdelim & sAddress & sPdelim & nodeText(xAddr, "city") & sPdelim & _
                nodeText(xAddr, "state") & sPdelim & nodeText(xAddr, "postal") & sPdelim & nodeText(xAddr, "country"))
        Next
        oCon.VoiceTel = nodeText(xNode, "cntvoice")
        oCon.TDDtel = nodeText(xNode, "cnttdd")
        oCon.FaxTel = nodeText(xNode, "cntfax")
        oCon.Email = nodeText(xNode, "cntemail")
        oCon.Hours = nodeText(xNode, "hours")
        oCon.Instructions = nodeText(xNode, "cntinst")
    End Sub

    ''' <summary>
    ''' The trimmed text of the first child element called sName, or "" when there is none.
    ''' </summary>
    Private Function nodeText(ByVal xParent As XmlNode, ByVal sName As String) As String
        Dim xNode As XmlNode = xParent.SelectSingleNode(sName)
        If xNode Is Nothing Then Return ""
        Return xNode.InnerText.Trim
    End Function

    ''' <summary>
    ''' Reads a timeinfo element into cTime: SngDateTime items for calendar dates, GeolAge items
    ''' for geologic ages (oTime.Gregorian tells which). The flags of oTime give the kind of
    ''' period: single date (True, False), range (False, True, always two items), multiple dates
    ''' (False, False), unknown (True, True) with no items. A timeinfo with no date, or with the
    ''' single calendar date "Unknown", is unknown.
    ''' </summary>
    Private Sub openTimeInfo(ByVal xmlTI As XmlDocument, ByRef oTime As SourceClass, ByRef cTime As Collection)
        Dim xList As XmlNodeList
        Dim xRange As XmlNode
        ' A geolage anywhere in the document, even in only one of the dates, makes the whole
        ' period geologic, and every item is then read as a GeolAge.
        oTime.Gregorian = xmlTI.SelectNodes("//geolage").Count = 0
        oTime.boolSingle = True
        oTime.boolRange = True
        ' A range stores exactly two items, begin then end. For a geologic range, a missing
        ' beggeol or endgeol still adds an empty GeolAge, so the count stays two.
        xRange = xmlTI.SelectSingleNode("/timeinfo/rngdates")
        If xRange IsNot Nothing Then
            oTime.boolSingle = False
            If oTime.Gregorian Then
                cTime.Add(readSngDateTime(xRange, "begdate", "begtime"))
                cTime.Add(readSngDateTime(xRange, "enddate", "endtime"))
            Else
                cTime.Add(readGeolAge(xRange.SelectSingleNode("beggeol/geolage")))
                cTime.Add(readGeolAge(xRange.SelectSingleNode("endgeol/geolage")))
            End If
            Exit Sub
        End If
        ' Multiple dates take precedence over a lone sngdate. Only when there is no
        ' mdattim/sngdate are the top-level sngdate elements used.
        xList = xmlTI.SelectNodes("/timeinfo/mdattim/sngdate")
        If xList.Count > 0 Then
            oTime.boolSingle = False
        Else
            xList = xmlTI.SelectNodes("/timeinfo/sngdate")
            If xList.Count = 0 Then Exit Sub
            ' Only the first single date is checked for "Unknown". If it is not, every top-level
            ' sngdate found is stored.
            If nodeText(xList(0), "caldate") = "Unknown" Then Exit Sub
        End If
        oTime.boolRange = False
        For Each xDate As XmlNode In xList
            If oTime.Gregorian Then
                cTime.Add(readSngDateTime(xDate, "caldate", "time"))
            Else
                cTime.Add(readGeolAge(xDate.SelectSingleNode("geolage")))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads a date and time pair from two named children. The date is stored unchecked, and a
    ''' given time is passed through chkTime, which may report it and set it to "Unknown".
    ''' </summary>
    Private Function readSngDateTime(ByVal xParent As XmlNode, ByVal sDate As String, ByVal sTime As String) As SngDateTime
        Dim oDate As New SngDateTime
        Dim s1 As String = nodeText(xParent, sTime)
        oDate.SngDate = nodeText(xParent, sDate)
        If s1 <> "" Then chkTime(s1)
        oDate.TimeOfDay = s1
        Return oDate
    End Function

    ''' <summary>
    ''' Reads a geolage element, its citations stored through GCiteAdd, GCiteUpdate and
    ''' GLWCUpdate as frmMethod stores method citations.
    ''' </summary>
    Private Function readGeolAge(ByVal xAge As XmlNode) As GeolAge
        Dim oAge As New GeolAge
        Dim xmlTmp As New XmlDocument
        Dim oCite As CiteInfo = Nothing
        Dim oLWC As CiteInfo = Nothing
        Dim bValid, bLWC As Boolean
        Dim k As Integer
        ' A missing geolage yields an empty GeolAge instead of Nothing, so the items of
        ' openTimeInfo are never Nothing.
        If xAge Is Nothing Then Return oAge
        oAge.TimeScale = nodeText(xAge, "geolscal")
        oAge.Estim = nodeText(xAge, "geolest")
        oAge.Uncert = nodeText(xAge, "geolun")
        oAge.Explain = nodeText(xAge, "geolexpl")
        For Each xCite As XmlNode In xAge.SelectNodes("geolcit/citeinfo")
            ' One XmlDocument is reloaded for each citation. openCite creates a fresh CiteInfo
            ' each time, so entries from earlier loops are not overwritten.
            xmlTmp.LoadXml(xCite.OuterXml)
            openCite(xmlTmp, oCite, bValid)
            ' openCite sets bValid to True whenever it returns normally, so in practice every
            ' citation read here is stored.
            If Not bValid Then Continue For
            bLWC = False
            oLWC = New CiteInfo
            ' bLWC stays False and oLWC stays empty unless a lworkcit citation exists. GLWCUpdate
            ' gets both either way.
            If xCite.SelectSingleNode("lworkcit/citeinfo") IsNot Nothing Then
                xmlTmp.LoadXml(xCite.SelectSingleNode("lworkcit/citeinfo").OuterXml)
                openCite(xmlTmp, oLWC, bLWC)
            End If
            ' GCiteAdd adds a slot, and GCiteCount then gives its index k. The citation and the
            ' larger-work citation are written into that slot, so these three calls must stay in
            ' this order.
            oAge.GCiteAdd()
            k = oAge.GCiteCount
            oAge.GCiteUpdate(oCite, k)
            oAge.GLWCUpdate(bLWC, oLWC, k)
        Next
        Return oAge
    End Function

    ''' <summary>
    ''' Checks a time of day against the record's time convention (intTimeStyle): hh, hhmm,
    ''' hhmmss or hhmmssss, followed by +hhmm or -hhmm for local time with time differential
    ''' factor, or by Z for universal time. "Unknown" and an empty time (none given) pass; any
    ''' other time that does not fit is reported and becomes "Unknown".
    ''' </summary>
    Private Sub chkTime(ByRef sTime As String)
        ' Two digits of hours are required, then optional pairs for minutes, seconds and
        ' hundredths, nested so that a later pair can appear only after the earlier ones.
        Dim sPattern As String = "^\d\d(\d\d(\d\d(\d\d)?)?)?"
        ' With style 2, "1430-0500" passes and "1430" fails. With style 3, "143000Z" passes. Any
        ' other style accepts only bare digits such as "1430".
        Select Case intTimeStyle
            Case 2
                sPattern &= "[+-]\d{4}$"
            Case 3
                sPattern &= "Z$"
            Case Else
                sPattern &= "$"
        End Select
        sTime = sTime.Trim
        ' The time is trimmed even when it passes, so callers get the trimmed text. Only "Unknown"
        ' and the empty string skip the pattern.
        If sTime = "" Or sTime = "Unknown" Or System.Text.RegularExpressions.Regex.IsMatch(sTime, sPattern) Then Exit Sub
        MessageBox.Show(sTime & "  is not a time of day in the form of the time convention." & vbCrLf & _
            "Time set to Unknown.", "Time error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        sTime = "Unknown"
    End Sub
End Class
