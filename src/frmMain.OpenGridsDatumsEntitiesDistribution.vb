' Reads XML fragments of a metadata record and loads them into form controls and shared
' collections. The covered sections are the planar grid system, the geodetic model, altitude and
' depth datums, entity and attribute overviews, and distribution details. Each open routine parses
' its fragment with XmlDocument, selects child elements by path, and checks numeric text through
' chkInteger or realCheck. Values that are out of range or cannot be parsed trigger a MessageBox
' and are then clamped, blanked or ignored. The zone validators rewrite a ByRef string in place,
' turning an element's OuterXml into cleaned value text that openSRplanarGrid stores in a
' parameter array before copying it into a PlanarClass. Parsed objects are appended to collections
' on frmTabHorizontalCoordinate, frmTabOverviewDescription and frmTabDistributors, and one-line
' summaries go to list boxes on f41, f52 and f61.
Option Strict Off
Option Explicit On 
Imports System.Xml
Imports System.Text
Imports System.IO
Imports System.Math
Imports System.Collections.Specialized
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Opens "
    ''' <summary>
    ''' Takes a whole pathnum element as XML text and hands back only its validated value through
    ''' the same ByRef string. Values above 500 become "500" and negatives become "0", each with a
    ''' warning. Text that does not convert becomes "". For example
    ''' "&lt;pathnum&gt;620&lt;/pathnum&gt;" comes back as "500".
    ''' </summary>
    Private Sub openPathNumber(ByRef sIntegerVal As String)
        '* Declaration and initialization of local variables
        Dim sValue, sWarning, sCaption As String
        Dim iValue, iCount As Integer
        Dim bTrans As Boolean
        Dim xmlInt As New Xml.XmlDocument
        sValue = ""
        sWarning = ""
        sCaption = ""
        iValue = 0
        iCount = 0
        bTrans = False

        sValue = ""
        sCaption = "Retrieval of Map Projection parameters"
        ' The string must be well-formed XML here, or LoadXml throws. Once the routine returns,
        ' the string holds a bare value, so passing that result back in would fail.
        xmlInt.LoadXml(sIntegerVal)

        ' SelectSingleNode("pathnum") only matches when pathnum is the root element. Any other
        ' root makes it return Nothing, and the InnerText access then throws.
        sValue = xmlInt.SelectSingleNode("pathnum").InnerText.Trim
        ' The code treats bTrans as the success flag from chkInteger and reads iValue only when
        ' bTrans is True.
        chkInteger(sValue, iValue, bTrans)

        If bTrans = True Then
            If (iValue > 500) Then
                sWarning = "Path Number of " & sValue & " exceeds maximum of 500." & ControlChars.CrLf
                sWarning = sWarning & "Value truncated to 500."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = "500"
            ElseIf (iValue < 0) Then
                sWarning = "Path Number of " & sValue & " is < 0." & ControlChars.CrLf
                sWarning = sWarning & "Value truncated to 0."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = "0"
            Else
                ' An in-range value is returned as the trimmed source text, not re-formatted from
                ' iValue, so the caller gets the characters exactly as written.
                sIntegerVal = sValue
            End If
        Else
            sWarning = "Path Number of " & sValue & " could not be converted to a number."
            MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sIntegerVal = ""
        End If
    End Sub

    ''' <summary>
    ''' Takes a whole sfctrmer element as XML text and returns its validated real value in the same
    ''' ByRef string. Above 500 is clamped to "500.0". Unlike openPathNumber, a negative value is
    ''' dropped to "" rather than raised to zero. For example
    ''' "&lt;sfctrmer&gt;512.5&lt;/sfctrmer&gt;" returns "500.0", and "-1" returns "".
    ''' </summary>
    Private Sub openScaleCentMerid(ByRef sRealVal As String)
        '* Declarations and initializations of local variables
        Dim sValue, sWarning, sCaption As String
        Dim iCount As Integer
        Dim rValue As Double
        Dim bTrans As Boolean
        Dim xmlR As New Xml.XmlDocument
        sValue = ""
        sWarning = ""
        sCaption = ""
        iCount = 0
        rValue = 0.0
        bTrans = False

        sValue = ""
        sCaption = "Retrieval of Map Projection parameters"
        xmlR.LoadXml(sRealVal)

        sValue = xmlR.SelectSingleNode("sfctrmer").InnerText.Trim
        Call realCheck(sValue, rValue, bTrans)

        If (bTrans = True) Then
            If (rValue > 500) Then
                sWarning = "Scale Factor at Center Meridian of " & sValue & " exceeds maximum of 500.0." & ControlChars.CrLf
                sWarning = sWarning & "Value truncated to 500.0"
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = "500.0"
            ElseIf (rValue < 0) Then
                sWarning = "Scale Factor at Center Meridian of " & sValue & " < 0.0." & ControlChars.CrLf
                sWarning = sWarning & "Value ignored."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = ""
            Else
                sRealVal = sValue
            End If
        Else
            sWarning = "Scale Factor at Center Meridian of " & sValue & " could not be converted to a number."
            MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sRealVal = ""
        End If

    End Sub

    ''' <summary>
    ''' Fills oPlanar from a gridsys fragment. It reads the grid system name, then collects values
    ''' into sParams under fixed slot numbers: 0 holds the grid name, 1 the projection name, 24 to
    ''' 27 the UTM, UPS, SPCS and ARC zones, and 28 the free text for other grids. Other slots are
    ''' left for the projection helpers, which receive the same array.
    ''' </summary>
    Private Sub openSRplanarGrid(ByVal sPlanar As String, ByRef oPlanar As PlanarClass)
        '* Declaration and initialization of variables
        Dim sName As String
        Dim iCount As Integer
        Dim iCountAE, iCountAL, iCountMS, iCountEAi As Integer
        Dim iLast, iCountSTa As Integer
        Dim rValue As Double
        Dim bTrans As Boolean
        ' The array has 30 elements (0 to 29). Elements never assigned stay Nothing, not "", and
        ' are passed to setParam that way.
        Dim sParams(29) As String
        Dim currentNode, sBuff, sTitle As String
        Dim xmlNodes As XmlNodeList
        Dim xmlPlanar As New Xml.XmlDocument
        sName = ""
        iCount = 0
        sBuff = ""
        iLast = 0
        sTitle = ""
        currentNode = ""
        iCountAE = 0
        iCountAL = 0
        iCountMS = 0
        iCountEAi = 0
        iCountSTa = 0
        rValue = 0.0
        bTrans = False

        xmlPlanar.LoadXml(sPlanar)
        sTitle = "Spatial Reference error"
        xmlNodes = xmlPlanar.SelectNodes("/gridsys/gridsysn")

        '* Add to parameter array
        If xmlNodes.Count > 0 Then
            sName = xmlNodes(0).InnerText.Trim
            oPlanar.GridSys = True
            oPlanar.GridName = sName
            sParams(0) = sName
            ' Matching is an exact, case-sensitive comparison of the trimmed name. An unrecognised
            ' name records only slot 0 and sends Nothing for the other 28 slots.
            Select Case sName
                Case "Universal Transverse Mercator"
                    xmlNodes = xmlPlanar.SelectNodes("/gridsys/utm")
                    If xmlNodes.Count > 0 Then
                        ' handle utmzone
                        Dim xnLitNds As XmlNodeList = xmlNodes(0).SelectNodes("utmzone")
                        If xnLitNds.Count > 0 Then
                            currentNode = xnLitNds(0).OuterXml
                            ' openUTMzone overwrites currentNode with the clamped zone text, so
                            ' slot 24 receives a value such as "60" rather than the utmzone XML.
                            call openUTMzone(currentNode)
                            sParams(24) = currentNode
                        End If
                        ' handle transmer
                        xnLitNds = xmlNodes(0).SelectNodes("transmer")
                        If xnLitNds.Count > 0 Then
                            currentNode = xnLitNds(0).OuterXml
                            ' Only the first transmer element is read. This branch writes no
                            ' projection name into slot 1, unlike the SPCS and ARC branches.
                            Call openAziEqui(currentNode, sParams, "transmer")
                        End If
                    End If

                Case "Universal Polar Stereographic"
                    xmlNodes = xmlPlanar.SelectNodes("/gridsys/ups")
                    If xmlNodes.Count > 0 Then
                        ' handle upszone
                        Dim xnLitNds As XmlNodeList = xmlNodes(0).SelectNodes("upszone")
                        If xnLitNds.Count > 0 Then
                            sName = xnLitNds(0).InnerText.Trim
                            ' Only the four letters A, B, Y and Z are kept, case-sensitively.
                            ' Anything else is stored as "" without a warning, and a missing
                            ' upszone leaves slot 25 as Nothing.
                            If sName = "A" Or sName = "B" Or sName = "Y" Or sName = "Z" Then
                                sParams(25) = sName
                            Else : sParams(25) = ""
                            End If
                        End If
                        ' handle polarst
                        xnLitNds = xmlNodes(0).SelectNodes("polarst")
                        If xnLitNds.Count > 0 Then
                            currentNode = xnLitNds(0).OuterXml
                            Call openPolarStereo(currentNode, sParams)
                        End If
                    End If

                ' Both SPCS datums share one parsing path; only slot 0 records which datum was
                ' named.
                Case "State Plane Coordinate System 1927", "State Plane Coordinate System 1983"
                    xmlNodes = xmlPlanar.SelectNodes("/gridsys/spcs")
                    If xmlNodes.Count > 0 Then
                        ' handle spcszone
                        Dim xnLitNds As XmlNodeList = xmlNodes(0).SelectNodes("spcszone")
                        If xnLitNds.Count > 0 Then
                            currentNode = xnLitNds(0).OuterXml
                            ' openSPCSzone blanks any identifier that is not exactly four
                            ' characters, so slot 26 holds either four digits or "".
                            Call openSPCSzone(currentNode)
                            sParams(26) = currentNode
                        End If
                        ' handle lambertc
                        xnLitNds = xmlNodes(0).SelectNodes("lambertc")
                        ' Projections are tried in a fixed order of precedence: lambertc,
                        ' transmer, obqmerc, then polycon. Only the first one present is parsed
                        ' and named in slot 1, so a fragment with both lambertc and transmer
                        ' yields Lambert values only. If none is present, slot 1 stays Nothing.
                        iCountAL = xnLitNds.Count
                        If iCountAL > 0 Then
                            currentNode = xnLitNds(0).OuterXml
                            ' The element name is passed along with the fragment and the shared
                            ' parameter array.
                            Call openAlbers(currentNode, sParams, "lambertc")
                            sParams(1) = "Lambert Conformal Conic"
                        Else
                            ' handle transmer
                            xnLitNds = xmlNodes(0).SelectNodes("transmer")
                            iCountAE = xnLitNds.Count
                            If iCountAE > 0 Then
                                currentNode = xnLitNds(0).OuterXml
                                Call openAziEqui(currentNode, sParams, "transmer")
                                sParams(1) = "Transverse Mercator"
                            Else
                                ' handle obqmerc
                                xnLitNds = xmlNodes(0).SelectNodes("obqmerc")
                                iCountMS = xnLitNds.Count
                                If iCountMS > 0 Then
                                    currentNode = xnLitNds(0).OuterXml
                                    Call openObqMercator(currentNode, sParams)
                                    sParams(1) = "Oblique Mercator"
                                Else
                                    ' handle polycon
                                    xnLitNds = xmlNodes(0).SelectNodes("polycon")
                                    iCountEAi = xnLitNds.Count
                                    If iCountEAi > 0 Then
                                        currentNode = xnLitNds(0).OuterXml
                                        Call openAziEqui(currentNode, sParams, "polycon")
                                        sParams(1) = "Polyconic"
                                    End If
                                End If
                            End If
                        End If
                    End If

                Case "ARC Coordinate System"
                    xmlNodes = xmlPlanar.SelectNodes("/gridsys/arcsys")
                    If xmlNodes.Count > 0 Then
                        ' handle arczone
                        Dim xnLitNds As XmlNodeList = xmlNodes(0).SelectNodes("arczone")
                        ' A present arczone is clamped to 1..18 by openARCzone before slot 27
                        ' stores it. For example, 25 is stored as "18".
                        If xnLitNds.Count > 0 Then
                            currentNode = xnLitNds(0).OuterXml
                            Call openARCzone(currentNode)
                            sParams(27) = currentNode
                        End If
                        ' handle equirect
                        xnLitNds = xmlNodes(0).SelectNodes("equirect")
                        ' equirect takes precedence over azimequi; when both are present, azimequi
                        ' is not read.
                        iCountAL = xnLitNds.Count
                        If iCountAL > 0 Then
                            currentNode = xnLitNds(0).OuterXml
                            Call openEquiRect(currentNode, sParams)
                            sParams(1) = "Equirectangular"
                        Else
                            ' handle azimequi
                            xnLitNds = xmlNodes(0).SelectNodes("azimequi")
                            iCountAE = xnLitNds.Count
                            If iCountAE > 0 Then
                                currentNode = xnLitNds(0).OuterXml
                                Call openAziEqui(currentNode, sParams, "azimequi")
                                sParams(1) = "Azimuthal Equidistant"
                            End If
                        End If
                    End If

                Case "other grid system"
                    xmlNodes = xmlPlanar.SelectNodes("/gridsys/othergrd")
                    If xmlNodes.Count > 0 Then
                        ' For other grids the element's whole trimmed text goes to slot 28, and
                        ' slot 1 stays unset. openSRplanarUpdate also omits the projection for
                        ' this name.
                        sParams(28) = xmlNodes(0).InnerText.Trim
                    End If

            End Select


            '* Add to oPlanar
            iLast = 28
            ' Copies slots 0 through 28, which is 29 calls, in index order.
            For iCount = 0 To iLast
                oPlanar.setParam(iCount, sParams(iCount))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Takes a whole utmzone element as XML text and returns its value clamped to -60..60 in the
    ''' same ByRef string, or "" if it does not convert. Zero and negative zones inside the range
    ''' pass through unchanged. For example "-75" returns "-60".
    ''' </summary>
    Private Sub openUTMzone(ByRef sIntegerVal As String)
        '* Declaration and initialization of local variables
        Dim sValue, sWarning, sCaption As String
        Dim iValue, iCount As Integer
        Dim bTrans As Boolean
        Dim xmlInt As New Xml.XmlDocument
        sValue = ""
        sWarning = ""
        sCaption = ""
        iValue = 0
        iCount = 0
        bTrans = False

        sValue = ""
        sCaption = "Retrieval of Map Projection parameters"
        xmlInt.LoadXml(sIntegerVal)

        sValue = xmlInt.SelectSingleNode("utmzone").InnerText.Trim
        chkInteger(sValue, iValue, bTrans)

        If bTrans = True Then
            If (iValue > 60) Then
                sWarning = "UTM Zone Number of " & sValue & " exceeds maximum of 60." & ControlChars.CrLf
                sWarning = sWarning & "Value truncated to 60."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = "60"
            ElseIf (iValue < -60) Then
                sWarning = "UTM Zone Number of " & sValue & " below minimum of -60." & ControlChars.CrLf
                sWarning = sWarning & "Value truncated to -60."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = "-60"
            Else
                sIntegerVal = sValue
            End If
        Else
            sWarning = "UTM Zone Number of " & sValue & " could not be converted to a number."
            MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sIntegerVal = ""
        End If
    End Sub

    ''' <summary>
    ''' Takes a whole spcszone element as XML text and returns a four-character zone identifier, or
    ''' "" when it is rejected. Length is checked before numeric conversion, and each failure gets
    ''' its own message. For example "401" is too short and blanked, "0401" is kept with its leading
    ''' zero because the original text is returned, and "-401" passes the length test but is blanked
    ''' as below 0.
    ''' </summary>
    Private Sub openSPCSzone(ByRef sIntegerVal As String)
        '* Declaration and initialization of local variables
        Dim sValue, sWarning, sCaption As String
        Dim iValue, iCount As Integer
        Dim bTrans As Boolean
        Dim xmlInt As New Xml.XmlDocument
        sValue = ""
        sWarning = ""
        sCaption = ""
        iValue = 0
        iCount = 0
        bTrans = False

        sValue = ""
        sCaption = "Retrieval of Map Projection parameters"
        xmlInt.LoadXml(sIntegerVal)

        sValue = xmlInt.SelectSingleNode("spcszone").InnerText.Trim
        ' The length test runs on the trimmed text, so surrounding whitespace does not count
        ' toward the four characters.
        If (sValue.Length <> 4) Then
            If (sValue.Length < 4) Then
                sWarning = "SPCS Zone Identifier " & sValue & " is too short; it needs a 4 digit identifier." & ControlChars.CrLf
                sWarning = sWarning & "Value left blank."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = ""
            Else
                sWarning = "SPCS Zone Identifier " & sValue & " contains characters besides the expected 4 digit identifier." & ControlChars.CrLf
                sWarning = sWarning & "Value left blank."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = ""
            End If
        Else
            chkInteger(sValue, iValue, bTrans)

            If bTrans = True Then
                If (iValue > 9999) Then
                    sWarning = "SPCS Zone Identifier " & sValue & " exceeds maximum of 9999." & ControlChars.CrLf
                    sWarning = sWarning & "Value truncated to 9999."
                    MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sIntegerVal = "9999"
                ElseIf (iValue < 0) Then
                    sWarning = "SPCS Zone Identifier " & sValue & " below minimum of 0." & ControlChars.CrLf
                    sWarning = sWarning & "Value left blank."
                    MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sIntegerVal = ""
                Else
                    sIntegerVal = sValue
                End If
            Else
                sWarning = "SPCS Zone Identifier " & sValue & " could not be converted to a number." & ControlChars.CrLf
                sWarning = sWarning & "Value left blank."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes a whole arczone element as XML text and returns its value clamped to 1..18 in the same
    ''' ByRef string, or "" if it does not convert. Out-of-range values are pulled to the nearest
    ''' bound rather than blanked; for example "0" returns "1".
    ''' </summary>
    Private Sub openARCzone(ByRef sIntegerVal As String)
        '* Declaration and initialization of local variables
        Dim sValue, sWarning, sCaption As String
        Dim iValue, iCount As Integer
        Dim bTrans As Boolean
        Dim xmlInt As New Xml.XmlDocument
        sValue = ""
        sWarning = ""
        sCaption = ""
        iValue = 0
        iCount = 0
        bTrans = False

        sValue = ""
        sCaption = "Retrieval of Map Projection parameters"
        xmlInt.LoadXml(sIntegerVal)

        sValue = xmlInt.SelectSingleNode("arczone").InnerText.Trim
        chkInteger(sValue, iValue, bTrans)

        If bTrans = True Then
            If (iValue > 18) Then
                sWarning = "ARC System Zone Idenfier " & sValue & " exceeds maximum of 18." & ControlChars.CrLf
                sWarning = sWarning & "Value set to 18."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = "18"
            ElseIf (iValue < 1) Then
                sWarning = "ARC System Zone Idenfier " & sValue & " below minimum of 1." & ControlChars.CrLf
                sWarning = sWarning & "Value set to 1."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = "1"
            Else
                sIntegerVal = sValue
            End If
        Else
            sWarning = "ARC System Zone Idenfier " & sValue & " could not be converted to a number."
            MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sIntegerVal = ""
        End If
    End Sub

    ''' <summary>
    ''' Builds a one-line label for a planar definition. MapProj is checked first, then GridSys, so
    ''' a definition with both flags set is shown as a map projection. Otherwise the first 40
    ''' characters of the local description are used.
    ''' </summary>
    Private Sub openSRplanarUpdate(ByVal oplanar As PlanarClass)
        '* Declaration and initializations of local variables
        Dim sBuff As String = ""

        '* Write planar description
        If oplanar.MapProj = True Then
            sBuff = "Map: " & oplanar.MapProjName
        ElseIf oplanar.GridSys = True Then
            sBuff = "Grid: " & oplanar.GridName
            If (oplanar.GridName <> "other grid system") Then
                sBuff = sBuff & ", Projection: " & oplanar.GridProjName
            End If
        Else
            sBuff = "Local Planar: " & Strings.Left(oplanar.LocalDesc, 40)
        End If

        '* Add planar description
        f41.lboxPlanar.Items.Add(sBuff)
        frmTabHorizontalCoordinate.cPlanar.Add(oplanar)
    End Sub

    ''' <summary>
    ''' Applies a geodetic fragment to f41's controls. Datum and ellipsoid names select a matching
    ''' combo box entry, adding one when none exists. The semi-major axis and flattening denominator
    ''' are range-checked before they reach their numeric controls, and each missing element leaves
    ''' its control untouched.
    ''' </summary>
    Private Sub openSRgeodetic(ByVal sGeodetic As String)
        '* Declaration and initializations of local variables
        Dim sValue, sWarning, sCaption As String
        Dim iValue, iCount As Integer
        Dim rValue As Double
        Dim bValue As Boolean
        Dim xmlnodes As XmlNodeList
        Dim xmlGeodetic As New Xml.XmlDocument
        sValue = ""
        sWarning = ""
        sCaption = ""
        iValue = 0
        iCount = 0
        rValue = 0.0
        bValue = False

        xmlGeodetic.LoadXml(sGeodetic)
        sCaption = "Spatial Reference error"

        '* Set up the geodetic model section.
        ' Horizontal Geodetic Datum.
        xmlnodes = xmlGeodetic.SelectNodes("/geodetic/horizdn")
        If xmlnodes.Count > 0 Then
            sValue = xmlnodes(0).InnerText.Trim
            If (sValue <> "") Then
                ' FindStringExact ignores case, so "clarke 1866" selects an existing "Clarke 1866"
                ' entry instead of adding a duplicate.
                iValue = f41.cboxHorizName.FindStringExact(sValue)
                If (iValue = -1) Then
                    f41.cboxHorizName.Items.Add(sValue)
                    ' A name not yet in the list is appended and selected by the new last index.
                    f41.cboxHorizName.SelectedIndex = f41.cboxHorizName.Items.Count - 1
                Else : f41.cboxHorizName.SelectedIndex = iValue
                End If
            End If
        End If

        ' Ellipsoid
        xmlnodes = xmlGeodetic.SelectNodes("/geodetic/ellips")
        If xmlnodes.Count > 0 Then
            sValue = xmlnodes(0).InnerText.Trim
            If (sValue <> "") Then
                iValue = f41.cboxEllipsoid.FindStringExact(sValue)
                If (iValue = -1) Then
                    f41.cboxEllipsoid.Items.Add(sValue)
                    f41.cboxEllipsoid.SelectedIndex = f41.cboxEllipsoid.Items.Count - 1
                Else : f41.cboxEllipsoid.SelectedIndex = iValue
                End If
            End If
        End If

        ' Semi-major Axis
        xmlnodes = xmlGeodetic.SelectNodes("/geodetic/semiaxis")
        If xmlnodes.Count > 0 Then
            ' iCount is still 0 at this point, so only the first semiaxis element is used.
            sValue = xmlnodes(iCount).InnerText.Trim
            realCheck(sValue, rValue, bValue)
            If (bValue) Then
                ' Values above 6,500,000 are clamped before the sign test, so the numeric control
                ' never receives more than that. A value such as 6378206.4 passes through
                ' unchanged.
                If rValue > 6500000 Then
                    sWarning = "Geodetic Model" & ControlChars.CrLf
                    sWarning = sWarning & "Semi-major Axis, " & sValue & ", is too large for the control."
                    sWarning = sWarning & "Value reduced to 6,500,000."
                    MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    rValue = 6500000
                End If
                If rValue >= 0 Then
                    f41.numSemiMajor.Value = Convert.ToDecimal(rValue)
                Else
                    sWarning = "Geodetic Model" & ControlChars.CrLf
                    sWarning = sWarning & "Semi-major Axis, " & sValue & ", less than 0. Value ignored."
                    MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                sWarning = "Geodetic Model" & ControlChars.CrLf
                sWarning = sWarning & "Semi-major Axis, " & sValue & ", could not be converted to a real number." & ControlChars.CrLf
                sWarning = sWarning & "Value ignored."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' Denominator of Flattening Ratio
        xmlnodes = xmlGeodetic.SelectNodes("/geodetic/denflat")
        If xmlnodes.Count > 0 Then
            sValue = xmlnodes(iCount).InnerText.Trim
            realCheck(sValue, rValue, bValue)
            If (bValue) Then
                ' Same pattern as the semi-major axis, with a cap of 400. For example 298.257 is
                ' applied as is, while 512 becomes 400.
                If rValue > 400 Then
                    sWarning = "Geodetic Model" & ControlChars.CrLf
                    sWarning = sWarning & "Denominator of Flattening Ratio, " & sValue & ", is too large for the control."
                    sWarning = sWarning & "Value reduced to 400."
                    MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    rValue = 400
                End If
                If rValue >= 0 Then
                    f41.numFlatten.Value = Convert.ToDecimal(rValue)
                Else
                    sWarning = "Geodetic Model" & ControlChars.CrLf
                    sWarning = sWarning & "Denominator of Flattening Ratio, " & sValue & ", less than 0. Value ignored."
                    MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                sWarning = "Geodetic Model" & ControlChars.CrLf
                sWarning = sWarning & "Denominator of Flattening Ratio, " & sValue & ", could not be converted to a real number." & ControlChars.CrLf
                sWarning = sWarning & "Value ignored."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies an altitude system fragment to f42's controls. The datum name and distance units use
    ''' the same find-or-add selection as the geodetic names. Resolutions are collected into one
    ''' text field, and the encoding method is selected without adding new entries.
    ''' </summary>
    Private Sub openSRaltitude(ByVal sAltitude As String)
        '* Declaration and initializations of local variables
        Dim sValue, sWarning, sCaption, sEnc As String
        Dim iValue, iCount As Integer
        Dim rValue As Double
        Dim bValue As Boolean
        Dim xmlnodes As XmlNodeList
        Dim xmlAltitude As New Xml.XmlDocument
        sValue = ""
        sWarning = ""
        sCaption = ""
        iValue = 0
        iCount = 0
        rValue = 0.0
        bValue = False

        xmlAltitude.LoadXml(sAltitude)
        sCaption = "Spatial Reference error"

        '* Set up the altitude datum section.
        ' Altitude Datum Name
        xmlnodes = xmlAltitude.SelectNodes("/altsys/altdatum")
        If xmlnodes.Count > 0 Then
            sValue = xmlnodes(0).InnerText.Trim
            If (sValue <> "") Then
                iValue = f42.cboxAltDatum.FindStringExact(sValue)
                If (iValue = -1) Then
                    f42.cboxAltDatum.Items.Add(sValue)
                    f42.cboxAltDatum.SelectedIndex = f42.cboxAltDatum.Items.Count - 1
                Else : f42.cboxAltDatum.SelectedIndex = iValue
                End If
            End If
        End If

        '* Set up the altitude resolution section
        xmlnodes = xmlAltitude.SelectNodes("/altsys/altres")
        ' Every altres element is processed, not just the first, because several resolutions may
        ' be listed.
        iValue = xmlnodes.Count
        sEnc = ""
        For iCount = 0 To iValue - 1

            sValue = xmlnodes(iCount).InnerText.Trim
            realCheck(sValue, rValue, bValue)
            If (bValue) Then
                If rValue >= 0 Then
                    ' Each accepted value is followed by sKdelim, so the text ends with a
                    ' delimiter. For example, resolutions 1 and 0.5 give "1", sKdelim, "0.5",
                    ' sKdelim.
                    sEnc = sEnc & sValue & sKdelim
                Else
                    sWarning = "Altitude System Definition" & ControlChars.CrLf
                    sWarning = sWarning & "Altitude Resolution, " & sValue & ", less than 0. Value ignored."
                    MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                sWarning = "Altitude System Definition" & ControlChars.CrLf
                sWarning = sWarning & "Altitude Resolution, " & sValue & ", could not be converted to a real number." & ControlChars.CrLf
                sWarning = sWarning & "Value ignored."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Next
        ' The text box is overwritten even when no resolutions were accepted, which clears any
        ' earlier content to "".
        f42.txtAltRes.Text = sEnc

        '* Set up altitude distance units
        xmlnodes = xmlAltitude.SelectNodes("/altsys/altunits")
        If xmlnodes.Count > 0 Then
            sValue = xmlnodes(0).InnerText.Trim
            If (sValue <> "") Then
                iValue = f42.cboxAltUnits.FindStringExact(sValue)
                If (iValue = -1) Then
                    f42.cboxAltUnits.Items.Add(sValue)
                    f42.cboxAltUnits.SelectedIndex = f42.cboxAltUnits.Items.Count - 1
                Else : f42.cboxAltUnits.SelectedIndex = iValue
                End If
            End If
        End If

        '* Set up altitude encoding method
        xmlnodes = xmlAltitude.SelectNodes("/altsys/altenc")
        If xmlnodes.Count > 0 Then
            sValue = xmlnodes(0).InnerText.Trim
            ' Unlike the other combo boxes, an unknown encoding is not added. FindStringExact then
            ' returns -1, and setting SelectedIndex to -1 clears the selection.
            iValue = f42.cboxAltEncode.FindStringExact(sValue)
            f42.cboxAltEncode.SelectedIndex = iValue
        End If

    End Sub

    ''' <summary>
    ''' Applies a depth system fragment to f42's controls, in the same steps as openSRaltitude. The
    ''' depth datum and units use find-or-add selection, the depth resolutions are joined with
    ''' sKdelim, and the encoding method is selected only if it already exists.
    ''' </summary>
    Private Sub openSRdepth(ByVal sDepth As String)
        '* Declaration and initializations of local variables
        Dim sValue, sWarning, sCaption, sEnc As String
        Dim iValue, iCount As Integer
        Dim rValue As Double
        Dim bValue As Boolean
        Dim xmlnodes As XmlNodeList
        Dim xmlDepth As New Xml.XmlDocument
        sValue = ""
        sWarning = ""
        sCaption = ""
        iValue = 0
        iCount = 0
        rValue = 0.0
        bValue = False

        xmlDepth.LoadXml(sDepth)
        sCaption = "Spatial Reference error"

        '* Set up the depth datum section.
        ' Depth Datum Name
        xmlnodes = xmlDepth.SelectNodes("/depthsys/depthdn")
        If xmlnodes.Count > 0 Then
            sValue = xmlnodes(0).InnerText.Trim
            If (sValue <> "") Then
                iValue = f42.cboxDepthDatum.FindStringExact(sValue)
                If (iValue = -1) Then
                    f42.cboxDepthDatum.Items.Add(sValue)
                    f42.cboxDepthDatum.SelectedIndex = f42.cboxDepthDatum.Items.Count - 1
                Else : f42.cboxDepthDatum.SelectedIndex = iValue
                End If
            End If
        End If

        '* Set up the depth resolution section
        xmlnodes = xmlDepth.SelectNodes("/depthsys/depthres")
        iValue = xmlnodes.Count
        sEnc = ""
        ' Rejected resolutions, whether negative or non-numeric, are skipped with a warning while
        ' the remaining ones are still collected.
        For iCount = 0 To iValue - 1

            sValue = xmlnodes(iCount).InnerText.Trim
            realCheck(sValue, rValue, bValue)
            If (bValue) Then
                If rValue >= 0 Then
                    sEnc = sEnc & sValue & sKdelim
                Else
                    sWarning = "Depth System Definition" & ControlChars.CrLf
                    sWarning = sWarning & "Depth Resolution, " & sValue & ", less than 0. Value ignored."
                    MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                sWarning = "Depth System Definition" & ControlChars.CrLf
                sWarning = sWarning & "Depth Resolution, " & sValue & ", could not be converted to a real number." & ControlChars.CrLf
                sWarning = sWarning & "Value ignored."
                MessageBox.Show(sWarning, sCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Next
        f42.txtDepthRes.Text = sEnc

        '* Set up depth distance units
        xmlnodes = xmlDepth.SelectNodes("/depthsys/depthdu")
        If xmlnodes.Count > 0 Then
            sValue = xmlnodes(0).InnerText.Trim
            If (sValue <> "") Then
                iValue = f42.cboxDepthUnits.FindStringExact(sValue)
                If (iValue = -1) Then
                    f42.cboxDepthUnits.Items.Add(sValue)
                    f42.cboxDepthUnits.SelectedIndex = f42.cboxDepthUnits.Items.Count - 1
                Else : f42.cboxDepthUnits.SelectedIndex = iValue
                End If
            End If
        End If

        '* Set up depth encoding method
        xmlnodes = xmlDepth.SelectNodes("/depthsys/depthem")
        If xmlnodes.Count > 0 Then
            sValue = xmlnodes(0).InnerText.Trim
            iValue = f42.cboxDepthEncode.FindStringExact(sValue)
            ' An encoding missing from the list sets SelectedIndex to -1, leaving nothing
            ' selected.
            f42.cboxDepthEncode.SelectedIndex = iValue
        End If

    End Sub

    ''' <summary>
    ''' Converts text to a Double and reports success in bTrans. bTrans is set True before the
    ''' attempt, so a thrown conversion is the only way it ends up False. Parsing follows the
    ''' current thread culture, so the accepted decimal separator depends on system settings. Empty
    ''' or non-numeric text throws FormatException, and out-of-range magnitudes throw
    ''' OverflowException; both are caught and yield 0.0 with False.
    ''' </summary>
    Private Sub realCheck(ByVal s1 As String, ByRef rValue As Double, ByRef bTrans As Boolean)
        Try
            '* Declaration and initailzation of local variables
            bTrans = True
            rValue = Convert.ToDouble(s1)
        Catch ex As Exception
            bTrans = False
            rValue = 0.0
        End Try
    End Sub
    ''' <summary>
    ''' Loads the entity and attribute section. Every overview element is handed to openEAover as a
    ''' string. Every detailed element is then passed to openEAdetail as a live node. All overviews
    ''' are processed before any detailed entry, whatever their order in the document.
    ''' </summary>
    Private Sub openEA(ByVal xmlOpenEA As XmlDocument)
        Dim currentNode As String = ""
        Dim xmlNodes As XmlNodeList
        Dim iLast, iCount, iCountOverview, iCountDetail As Integer
        iLast = 0
        iCount = 0
        iCountDetail = 0
        iCountOverview = 0
        xmlNodes = xmlOpenEA.SelectNodes("/eainfo/overview")
        ' Count - 1 is -1 when there are no matches, so the loop body does not run.
        iLast = xmlNodes.Count - 1

        For iCount = 0 To iLast
            currentNode = xmlNodes(iCount).OuterXml
            Call openEAover(currentNode)
        Next

        xmlNodes = xmlOpenEA.SelectNodes("/eainfo/detailed")
        iLast = xmlNodes.Count - 1
        For iCount = 0 To iLast
            Call openEAdetail(xmlNodes(iCount))
        Next
    End Sub

    ''' <summary>
    ''' Builds one EAoverClass from an overview fragment. The first eaover supplies the overview
    ''' text. Every eadetcit is added in document order to a StringCollection that becomes
    ''' DetailCite. The object is stored in cEAttrOver, and a shortened preview is added to the list
    ''' box.
    ''' </summary>
    Private Sub openEAover(ByVal sOverview As String)

        '* Declaration of variables.
        Dim xmlOverview As New XmlDocument
        Dim sValue As String = ""
        Dim iNumDet, iCount As Integer
        Dim oEAo As EAoverClass
        Dim sCollection As StringCollection
        Dim sView As String

        '* Initializations of variables.
        iNumDet = 0
        iCount = 0
        oEAo = New EAoverClass
        sCollection = New StringCollection

        '* Start to extract the data into list boxes.
        xmlOverview.LoadXml(sOverview)

        '* Extract the Overview and add it to the first section.
        oEAo = New EAoverClass
        sCollection = New StringCollection
        Dim xnList As XmlNodeList = xmlOverview.SelectNodes("/overview/eaover")
        If xnList.Count > 0 Then
            oEAo.Overview = xnList(0).InnerText.Trim
        End If

        '* Extract all the detailed citations
        xnList = xmlOverview.SelectNodes("/overview/eadetcit")
        iNumDet = xnList.Count - 1
        For iCount = 0 To iNumDet
            sValue = xnList(iCount).InnerText.Trim
            sCollection.Add(sValue)
        Next
        oEAo.DetailCite = sCollection
        ' The object is added before its preview is built, so each list box entry follows its
        ' object in cEAttrOver.
        frmTabOverviewDescription.cEAttrOver.Add(oEAo)

        '* Add a view of the overview to the list box.
        sValue = oEAo.Overview
        ' Each sKdelim is replaced by two spaces so that multi-part text reads as one line. The
        ' result is then cut to 80 characters for display.
        sValue = Replace(sValue, sKdelim, "  ")
        sView = Strings.Left(sValue, 80)
        f52.lboxOverView.Items.Add(sView)

    End Sub

    ''' <summary>
    ''' Passes the detailed node itself, not its text, to addImportedNodes on f51.
    ''' </summary>
    Private Sub openEAdetail(ByVal sDetail As XmlNode)

        Dim s4 As String = sDetail.InnerXml
        f51.addImportedNodes(sDetail)

    End Sub

    ''' <summary>
    ''' Builds one DistributorClass from a distinfo fragment. It reads the contact, the resource
    ''' description, the liability, the custom order and the technical requirement text, then the
    ''' availability time, then each standard order process. The distributor is always added to
    ''' cDistrib, even when none of these elements exist, and a label is added to the distributor
    ''' list box.
    ''' </summary>
    Private Sub openDistrib(ByVal xmlOpenDI As XmlDocument)

        '* Declaration and initialization of local variables
        Dim cStdOrder As Collection
        Dim cStdOrderRefs As Collection
        Dim cTimeColl As Collection
        Dim iNumNodes As Integer
        Dim iCounter As Integer
        Dim sBuff As String
        Dim xmlnodes As XmlNodeList
        Dim ocontact As ContactInfo
        Dim oDistrib As DistributorClass
        Dim oStdOrder As StdOrderClass
        Dim iPosStdOrd As Integer
        Dim oTimeInfo As SourceClass
        Dim xmlOpenTI As New XmlDocument
        sBuff = ""
        iNumNodes = 0
        iCounter = 0
        iPosStdOrd = 0
        oDistrib = New DistributorClass
        ocontact = New ContactInfo
        oTimeInfo = New SourceClass
        cTimeColl = New Collection
        oStdOrder = New StdOrderClass
        cStdOrderRefs = New Collection

        '* Start to extract the data into list boxes.
        oDistrib = New DistributorClass
        ocontact = New ContactInfo
        oStdOrder = New StdOrderClass
        cStdOrderRefs = New Collection
        cTimeColl = New Collection

        '* Handle the distrib, distliab, custom, and techpreq fields.
        ' Handle the Distrib field
        xmlnodes = xmlOpenDI.SelectNodes("/distinfo/distrib/cntinfo")
        ' Only the first cntinfo under distrib is parsed. Without one, ocontact stays a fresh
        ' ContactInfo, and that default object decides the list label later.
        If xmlnodes.Count > 0 Then
            sBuff = xmlnodes(0).OuterXml
            openContact(sBuff, ocontact)
            oDistrib.Distributor = ocontact
        End If

        ' Handle the ResDesc field
        xmlnodes = xmlOpenDI.SelectNodes("/distinfo/resdesc")
        If xmlnodes.Count > 0 Then
            oDistrib.ResourceDesc = xmlnodes(0).InnerText.Trim
        End If

        ' Distribution liability statement.
        xmlnodes = xmlOpenDI.SelectNodes("/distinfo/distliab")
        If xmlnodes.Count > 0 Then
            oDistrib.Liability = xmlnodes(0).InnerText.Trim
        End If

        ' Custom Order Process
        xmlnodes = xmlOpenDI.SelectNodes("/distinfo/custom")
        If xmlnodes.Count > 0 Then
            oDistrib.CustomOrder = xmlnodes(0).InnerText.Trim
        End If

        ' Technical requirements.
        xmlnodes = xmlOpenDI.SelectNodes("/distinfo/techpreq")
        If xmlnodes.Count > 0 Then
            oDistrib.TechReq = xmlnodes(0).InnerText.Trim
        End If

        ' Handle the Availability
        xmlnodes = xmlOpenDI.SelectNodes("/distinfo/availabl/timeinfo")
        If xmlnodes.Count > 0 Then
            sBuff = xmlnodes(0).OuterXml
            xmlOpenTI.LoadXml(sBuff)
            ' oTimeInfo and cTimeColl are handed to openTimeInfo, and the code then reads
            ' boolSingle, boolRange and the collection it filled.
            Call openTimeInfo(xmlOpenTI, oTimeInfo, cTimeColl)
            ' The time flags are mapped as follows. Single only stays single only, and range only
            ' stays range only. Neither flag set gives both True on the distributor, and both set
            ' gives both False. For example, boolSingle False with boolRange False produces
            ' boolSingle True and boolRange True.
            If (oTimeInfo.boolSingle And Not oTimeInfo.boolRange) Then
                oDistrib.boolSingle = True
                oDistrib.boolRange = False
            ElseIf (Not oTimeInfo.boolSingle And oTimeInfo.boolRange) Then
                oDistrib.boolSingle = False
                oDistrib.boolRange = True
            ElseIf (Not oTimeInfo.boolSingle And Not oTimeInfo.boolRange) Then
                oDistrib.boolSingle = True
                oDistrib.boolRange = True
            Else
                oDistrib.boolSingle = False
                oDistrib.boolRange = False
            End If
            oDistrib.TimeAvail = cTimeColl

        End If

        '* Add to StdOrderClass Collection.  Extract the reference to this collection
        '* Add to DistributorClass
        xmlnodes = xmlOpenDI.SelectNodes("/distinfo/stdorder")
        iNumNodes = xmlnodes.Count - 1
        For iCounter = 0 To iNumNodes
            sBuff = xmlnodes(iCounter).OuterXml
            openStdProc(sBuff, oStdOrder)
            frmTabDistributors.cStdOrderProc.Add(oStdOrder)
            ' Count taken just after Add is the new item's position in cStdOrderProc. The
            ' distributor stores these positions instead of the objects; with three procedures
            ' already present, two new ones are recorded as 4 and 5.
            iPosStdOrd = frmTabDistributors.cStdOrderProc.Count
            cStdOrderRefs.Add(iPosStdOrd)
        Next
        ' An empty stdorder list still assigns an empty Collection, never Nothing.
        oDistrib.StdOrderColl = cStdOrderRefs

        '* Add to DistributorClass collection and add to window
        frmTabDistributors.cDistrib.Add(oDistrib)
        ' Add to distributor window
        If ocontact.PrimaryPerson = True Then
            sBuff = "Distributor, person: " & ocontact.Person
        Else
            sBuff = "Distributor, organization: " & ocontact.Organization
        End If
        f61.lboxDistrib.Items.Add(sBuff)
    End Sub


#End Region

End Class
