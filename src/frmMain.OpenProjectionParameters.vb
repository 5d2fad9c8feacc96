' Reads the parameters of three map projections out of XML metadata fragments and stores them as
' plain strings in fixed slots of a caller-supplied array. The projections are oblique Mercator,
' polar stereographic and space oblique. Each projection routine loads its fragment and takes the
' first matching child element. It passes that element's OuterXml to a per-parameter helper, then
' copies the helper's ByRef result into a set index of sParValues. Most helpers follow one
' pattern: load the fragment, read and trim the element text, test it with realCheck or
' chkInteger, then clamp or blank it with an error dialog when it is out of range or not numeric,
' and overwrite the string they were given. A slot whose element is absent is never written and
' keeps whatever the caller put there, while a slot whose value failed validation receives an
' empty string.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills slots 12 (scale factor at centre line), 5 (latitude of projection origin), 6 and 7
    ''' (false easting and northing), and then either slots 13–14 or slots 15–18, from a fragment
    ''' whose root is obqmerc. sParValues must therefore have at least 19 elements, and sMercator
    ''' must be well-formed XML or LoadXml throws before any slot is written.
    ''' </summary>
    Private Sub openObqMercator(ByVal sMercator As String, ByRef sParValues() As String)
        Dim nrParms As Integer
        Dim iStcode As Integer
        Dim sParValue As String
        ' Three-element scratch arrays (indices 0 to 2). openObqAzimuth reuses sLat(0) for the
        ' azimuthal angle and sLat(1) for the measure-point longitude, while openObqLinePt fills
        ' indices 0 and 1 of both arrays.
        Dim sLat(2) As String
        Dim sLong(2) As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim xnlTmp As Xml.XmlNodeList

        sParValue = ""
        iStcode = 0
        nrParms = 0

        ' The fragment is parsed once here, and every parameter below is looked up in this same
        ' document.
        xdocMetadata.LoadXml(sMercator)
        xnlTmp = xdocMetadata.SelectNodes("/obqmerc/sfctrlin")
        ' Only the first sfctrlin element is used. Its whole OuterXml, not just its text, is
        ' handed on because the helper reparses it and then replaces the string with the checked
        ' value, so "<sfctrlin>0.9996</sfctrlin>" comes back as "0.9996".
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openScaleCentLine(sParValue)
            sParValues(12) = sParValue
        End If

        ' Without a leading slash the path is evaluated from the document node, so it reaches the
        ' same obqmerc/latprjo element as the absolute form used in the other lookups.
        xnlTmp = xdocMetadata.SelectNodes("obqmerc/latprjo")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openLatProjOrig(sParValue)
            sParValues(5) = sParValue
        End If

        ' openEastNorth uses its second argument both to pick the element name and to label any
        ' error message, so it must match the element being passed.
        xnlTmp = xdocMetadata.SelectNodes("/obqmerc/feast")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openEastNorth(sParValue, "Easting")
            sParValues(6) = sParValue
        End If
        xnlTmp = xdocMetadata.SelectNodes("/obqmerc/fnorth")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openEastNorth(sParValue, "Northing")
            sParValues(7) = sParValue
        End If

        'Get Oblique Azimuth or Oblique Line Parameters
        xnlTmp = xdocMetadata.SelectNodes("/obqmerc/obqlazim")
        ' The azimuth form takes priority. When any obqlazim element exists, its two values go to
        ' slots 13 and 14 and the Sub returns, so an obqlpt element in the same fragment is never
        ' read and slots 15–18 are left untouched.
        If xnlTmp.Count > 0 Then
            ' nrParms is still 0 at this point, so this is the first obqlazim element.
            sParValue = xnlTmp(nrParms).OuterXml
            ' On return sLat(0) holds the azimuthal angle and sLat(1) the azimuth measure-point
            ' longitude; either comes back as "" when its child element is missing or rejected.
            openObqAzimuth(sParValue, sLat(0), sLat(1))
            sParValues(13) = sLat(0)
            sParValues(14) = sLat(1)
            Exit Sub
        End If

        xnlTmp = xdocMetadata.SelectNodes("/obqmerc/obqlpt")
        ' Reached only when there is no obqlazim. Slots 15 and 16 receive the first
        ' latitude/longitude pair and slots 17 and 18 the second; any member absent from the XML
        ' arrives as "" because openObqLinePt clears all four before reading.
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openObqLinePt(sParValue, sLat, sLong)
            sParValues(15) = sLat(0)
            sParValues(16) = sLong(0)
            sParValues(17) = sLat(1)
            sParValues(18) = sLong(1)
        End If
    End Sub

    ''' <summary>
    ''' Fills slot 19 (straight vertical longitude from pole), slots 6 and 7, and then either slot 2
    ''' (standard parallel) or slot 20 (scale factor at projection origin), from a fragment whose
    ''' root is polarst.
    ''' </summary>
    Private Sub openPolarStereo(ByVal sPolar As String, ByRef sParValues() As String)
        Dim iStCode As Integer
        Dim sParValue As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim xnlTmp As Xml.XmlNodeList

        sParValue = ""
        iStCode = 0

        xdocMetadata.LoadXml(sPolar)

        ' Only the first svlong is used, and its OuterXml is replaced in sParValue by the checked
        ' longitude text.
        xnlTmp = xdocMetadata.SelectNodes("/polarst/svlong")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openStraightLongPole(sParValue)
            sParValues(19) = sParValue
        End If

        xnlTmp = xdocMetadata.SelectNodes("/polarst/feast")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openEastNorth(sParValue, "Easting")
            sParValues(6) = sParValue
        End If

        xnlTmp = xdocMetadata.SelectNodes("/polarst/fnorth")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openEastNorth(sParValue, "Northing")
            sParValues(7) = sParValue
        End If

        ' This path is relative to the document node, like the latprjo lookup. The standard
        ' parallel wins: when it is present, slot 2 is written and the Sub returns, so sfprjorg is
        ' not read and slot 20 keeps its earlier content.
        xnlTmp = xdocMetadata.SelectNodes("polarst/stdparll")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openStdParallel(sParValue)
            sParValues(2) = sParValue
            Exit Sub
        End If

        ' Reached only when the fragment has no stdparll element.
        xnlTmp = xdocMetadata.SelectNodes("/polarst/sfprjorg")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openScaleProjOrig(sParValue)
            sParValues(20) = sParValue
        End If
    End Sub

    ''' <summary>
    ''' Fills slots 21 (landsat), 22 (pathnum), 6 and 7 from a fragment whose root is spaceobq. Each
    ''' slot is written only when its element exists, and only the first occurrence of each element
    ''' is used.
    ''' </summary>
    Private Sub openSpaceMercator(ByVal sMercator As String, ByRef sParValues() As String)
        Dim nrParms As Integer
        Dim iStcode As Integer
        Dim sParValue As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim xnlTmp As Xml.XmlNodeList

        sParValue = ""
        iStcode = 0
        nrParms = 0

        xdocMetadata.LoadXml(sMercator)

        ' openLandsat reduces the landsat element to an integer string from 0 to 50, or to "" if
        ' chkInteger rejects it.
        xnlTmp = xdocMetadata.SelectNodes("/spaceobq/landsat")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openLandsat(sParValue)
            sParValues(21) = sParValue
        End If

        xnlTmp = xdocMetadata.SelectNodes("/spaceobq/pathnum")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openPathNumber(sParValue)
            sParValues(22) = sParValue
        End If

        xnlTmp = xdocMetadata.SelectNodes("/spaceobq/feast")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openEastNorth(sParValue, "Easting")
            sParValues(6) = sParValue
        End If

        xnlTmp = xdocMetadata.SelectNodes("/spaceobq/fnorth")
        If xnlTmp.Count > 0 Then
            sParValue = xnlTmp(0).OuterXml
            openEastNorth(sParValue, "Northing")
            sParValues(7) = sParValue
        End If

    End Sub


    ''' <summary>
    ''' Turns a stdparll fragment into checked latitude text in place. The range is inclusive from
    ''' -90 to 90: 91.5 becomes "90.0" after an error dialog, -90 is kept as typed, and text that
    ''' realCheck rejects becomes "". The fragment's root must be stdparll, because otherwise
    ''' SelectSingleNode returns Nothing and reading InnerText throws.
    ''' </summary>
    Private Sub openStdParallel(ByRef sParallel As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sParallel)

        ' The trimmed text, not a reformatted number, is what survives when it is in range, so "
        ' 45.50 " comes back as "45.50".
        sTmpStr = xdocMetadata.SelectSingleNode("stdparll").InnerText.Trim
        ' The branch below treats boolVal as the parse outcome and reads dRealVal as the parsed
        ' number only when boolVal is True.
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            If dRealVal > 90.0 Then
                sErrMess = "Standard parallel of " & sTmpStr & " exceeds maximum of 90.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 90.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The replacement is a fixed string, so any value above 90, however large, is
                ' stored as exactly "90.0".
                sParallel = "90.0"
            ElseIf dRealVal < -90.0 Then
                sErrMess = "Standard parallel of " & sTmpStr & " exceeds minimum of -90.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to -90.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sParallel = "-90.0"
            Else
                sParallel = sTmpStr
            End If
        Else
            sErrMess = "Standard parallel of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sParallel = ""
        End If
    End Sub

    ''' <summary>
    ''' Checks a longcm fragment against the half-open range -180 up to but not including 180.
    ''' Exactly 180.0 counts as too large and is stored as "179.99999", while -180.0 is kept; for
    ''' example 200 becomes "179.99999" and -181 becomes "-180.0".
    ''' </summary>
    Private Sub openLongCentMerid(ByRef sMerid As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sMerid)

        sTmpStr = xdocMetadata.SelectSingleNode("longcm").InnerText.Trim
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            ' The test is >= rather than >, which is why 180 itself is replaced even though the
            ' message speaks of exceeding the maximum.
            If dRealVal >= 180.0 Then
                sErrMess = "Longitude of Central Meridian of " & sTmpStr & " exceeds maximum of 180.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 179.99999"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sMerid = "179.99999"
            ElseIf dRealVal < -180.0 Then
                sErrMess = "Longitude of Central Meridian of " & sTmpStr & " exceeds minimum of -180.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to -180.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sMerid = "-180.0"
            Else
                sMerid = sTmpStr
            End If
        Else
            sErrMess = "Longitude of Central Meridian of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sMerid = ""
        End If
    End Sub

    ''' <summary>
    ''' Same inclusive ±90 rule as openStdParallel, but it reads a fragment whose root is latprjo;
    ''' openObqMercator stores the result in slot 5.
    ''' </summary>
    Private Sub openLatProjOrig(ByRef sParallel As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sParallel)

        ' The fragment's root must be latprjo, since a missing node makes InnerText throw.
        sTmpStr = xdocMetadata.SelectSingleNode("latprjo").InnerText.Trim
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            If dRealVal > 90.0 Then
                sErrMess = "Latitude of Projection Origin of " & sTmpStr & " exceeds maximum of 90.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 90.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sParallel = "90.0"
            ElseIf dRealVal < -90.0 Then
                sErrMess = "Latitude of Projection Origin of " & sTmpStr & " exceeds minimum of -90.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to -90.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sParallel = "-90.0"
            Else
                sParallel = sTmpStr
            End If
        Else
            sErrMess = "Latitude of Projection Origin of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sParallel = ""
        End If
    End Sub

    ''' <summary>
    ''' Checks a false easting or northing against an inclusive limit of ±500,000,000; for example
    ''' 600000000 becomes "500000000.0" and -1e9 becomes "-500000000.0". sDir must be exactly
    ''' "Easting" or "Northing". Any other value leaves sTmpStr empty, and that empty text is what
    ''' reaches realCheck.
    ''' </summary>
    Private Sub openEastNorth(ByRef sRealVal As String, ByVal sDir As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False
        sTmpStr = ""

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sRealVal)

        ' Select Case on strings is case-sensitive under the default binary comparison, so
        ' "easting" would match neither case.
        Select Case sDir
            Case "Easting"
                sTmpStr = xdocMetadata.SelectSingleNode("feast").InnerText.Trim
            Case "Northing"
                sTmpStr = xdocMetadata.SelectSingleNode("fnorth").InnerText.Trim
        End Select
        ' From here on only sTmpStr matters; sDir is used again only to build the message text.
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            If dRealVal > 500000000.0 Then
                sErrMess = "False " & sDir & " of " & sTmpStr & " exceeds maximum of 500,000,000.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 500,000,000.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = "500000000.0"
            ElseIf dRealVal < -500000000.0 Then
                sErrMess = "False " & sDir & " of " & sTmpStr & " exceeds minimum of -500,000,000.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to -500,000,000.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = "-500000000.0"
            Else
                sRealVal = sTmpStr
            End If
        Else
            sErrMess = "False " & sDir & " of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sRealVal = ""
        End If
    End Sub

    ''' <summary>
    ''' Same ±500,000,000 inclusive limits and clamping strings as openEastNorth, applied to a
    ''' fragment whose root is heightpt.
    ''' </summary>
    Private Sub openHtPersPoint(ByRef sRealVal As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False
        sTmpStr = ""

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sRealVal)

        ' The fragment's root must be heightpt, or InnerText is read from Nothing and throws.
        sTmpStr = xdocMetadata.SelectSingleNode("heightpt").InnerText.Trim
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            If dRealVal > 500000000.0 Then
                sErrMess = "Height Above Perspective Point of " & sTmpStr & " exceeds maximum of 500,000,000.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 500,000,000.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = "500000000.0"
            ElseIf dRealVal < -500000000.0 Then
                sErrMess = "Height Above Perspective Point of " & sTmpStr & " exceeds minimum of -500,000,000.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to -500,000,000.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = "-500000000.0"
            Else
                sRealVal = sTmpStr
            End If
        Else
            sErrMess = "Height Above Perspective Point of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sRealVal = ""
        End If
    End Sub
    ''' <summary>
    ''' Same half-open longitude rule as openLongCentMerid, applied to a fragment whose root is
    ''' longpc: 180 or more becomes "179.99999" and below -180 becomes "-180.0".
    ''' </summary>
    Private Sub openLongProjCent(ByRef sLongProjCent As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sLongProjCent)

        sTmpStr = xdocMetadata.SelectSingleNode("longpc").InnerText.Trim
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            ' The inclusive >= test makes 180.0 itself fall into the clamp branch.
            If dRealVal >= 180.0 Then
                sErrMess = "Longitude of Projection Center of " & sTmpStr & " exceeds maximum of 180.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 179.99999"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sLongProjCent = "179.99999"
            ElseIf dRealVal < -180.0 Then
                sErrMess = "Longitude of Projection Center of " & sTmpStr & " exceeds minimum of -180.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to -180.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sLongProjCent = "-180.0"
            Else
                sLongProjCent = sTmpStr
            End If
        Else
            sErrMess = "Longitude of Projection Center of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sLongProjCent = ""
        End If
    End Sub

    ''' <summary>
    ''' Same inclusive ±90 rule as openStdParallel, applied to a fragment whose root is latprjc.
    ''' </summary>
    Private Sub openLatProjCent(ByRef sParallel As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sParallel)
        ' The fragment's root must be latprjc, since a missing node makes InnerText throw.
        sTmpStr = xdocMetadata.SelectSingleNode("latprjc").InnerText.Trim
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            If dRealVal > 90.0 Then
                sErrMess = "Latitude of Projection Center of " & sTmpStr & " exceeds maximum of 90.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 90.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sParallel = "90.0"
            ElseIf dRealVal < -90.0 Then
                sErrMess = "Latitude of Projection Center of " & sTmpStr & " exceeds minimum of -90.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to -90.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sParallel = "-90.0"
            Else
                sParallel = sTmpStr
            End If
        Else
            sErrMess = "Latitude of Projection Center of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sParallel = ""
        End If
    End Sub


    ''' <summary>
    ''' Checks an sfequat scale factor. Values from 0 to 500 inclusive are kept as typed, values
    ''' above 500 are clamped to "500.0", and negative values are not clamped but discarded as "".
    ''' For example 0 is kept, 600 becomes "500.0" and -0.5 becomes "".
    ''' </summary>
    Private Sub openScaleEquator(ByRef sRealVal As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False
        sTmpStr = ""

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sRealVal)

        sTmpStr = xdocMetadata.SelectSingleNode("sfequat").InnerText.Trim
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            ' The lower test is < 0, so a scale factor of exactly 0 passes through unchanged.
            If dRealVal > 500.0 Then
                sErrMess = "Scale Factor at Equator of " & sTmpStr & " exceeds maximum of 500.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 500.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = "500.0"
            ElseIf dRealVal < 0 Then
                sErrMess = "Scale Factor at Equator of " & sTmpStr & " < 0.0." & vbNewLine
                sErrMess = sErrMess & "Value ignored."
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = ""
            Else
                sRealVal = sTmpStr
            End If
        Else
            sErrMess = "Scale Factor at Equator of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sRealVal = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rules as openScaleEquator, applied to a fragment whose root is sfctrlin;
    ''' openObqMercator stores the result in slot 12.
    ''' </summary>
    Private Sub openScaleCentLine(ByRef sRealVal As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False
        sTmpStr = ""

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sRealVal)

        sTmpStr = xdocMetadata.SelectSingleNode("sfctrlin").InnerText.Trim
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            ' Only the upper bound clamps; a negative factor takes the next branch and ends up as
            ' "".
            If dRealVal > 500.0 Then
                sErrMess = "Scale Factor at Center Line of " & sTmpStr & " exceeds maximum of 500.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 500.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = "500.0"
            ElseIf dRealVal < 0 Then
                sErrMess = "Scale Factor at Center Line of " & sTmpStr & " < 0.0." & vbNewLine
                sErrMess = sErrMess & "Value ignored."
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = ""
            Else
                sRealVal = sTmpStr
            End If
        Else
            sErrMess = "Scale Factor at Center Line of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sRealVal = ""
        End If
    End Sub
    ''' <summary>
    ''' Reads the two children of an obqlazim fragment into separate outputs. The azimuthal angle
    ''' must fall in 0 up to but not including 360: 360 becomes "359.99999" and a negative angle is
    ''' discarded as "". The measure-point longitude follows the half-open ±180 rule, with 180
    ''' becoming "179.99999" and -200 becoming "-180.0".
    ''' </summary>
    Private Sub openObqAzimuth(ByVal sAzimuth As String, ByRef sAngle As String, ByRef sLong As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim xnlTimeinfo As Xml.XmlNodeList
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sAzimuth)
        'sAngle - Azimuthal Angle
        'sLong - Azimuth Measure Point
        sAngle = ""
        ' Both outputs are cleared before lookup, so a missing child yields "" rather than the
        ' Nothing that a fresh string array element holds.
        sLong = ""
        ' SelectNodes is used so that a missing child is detected by Count instead of throwing;
        ' only the first match is read.
        xnlTimeinfo = xdocMetadata.SelectNodes("/obqlazim/azimangl")
        If xnlTimeinfo.Count > 0 Then
            sTmpStr = xnlTimeinfo(0).InnerText.Trim
            realCheck(sTmpStr, dRealVal, boolVal)
            If boolVal Then
                ' The >= test means exactly 360.0 is replaced, while 0.0 is accepted.
                If dRealVal >= 360.0 Then
                    sErrMess = "Azimuthal Angle of " & sTmpStr & " exceeds maximum of 360.0." & vbNewLine
                    sErrMess = sErrMess & "Value truncated to 359.99999"
                    MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sAngle = "359.99999"
                ElseIf dRealVal < 0 Then
                    sErrMess = "Azimuthal Angle of " & sTmpStr & " < 0.0." & vbNewLine
                    sErrMess = sErrMess & "Value ignored."
                    MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sAngle = ""
                Else
                    sAngle = sTmpStr
                End If
            Else
                sErrMess = "Azimuthal Angle of " & sTmpStr & " could not be converted to a number."
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sAngle = ""
            End If
        End If


        ' dRealVal and boolVal are overwritten by this second realCheck call, so the angle's
        ' result does not carry over into the longitude test.
        xnlTimeinfo = xdocMetadata.SelectNodes("/obqlazim/azimptl")
        If xnlTimeinfo.Count > 0 Then
            sTmpStr = xnlTimeinfo(0).InnerText.Trim
            realCheck(sTmpStr, dRealVal, boolVal)
            If boolVal Then
                ' Same half-open rule as the other longitudes: 180.0 itself is clamped and -180.0
                ' is kept.
                If dRealVal >= 180.0 Then
                    sErrMess = "Azimuth Measure Point Longitude of " & sTmpStr & " exceeds maximum of 180.0." & vbNewLine
                    sErrMess = sErrMess & "Value truncated to 179.99999"
                    MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sLong = "179.99999"
                ElseIf dRealVal < -180.0 Then
                    sErrMess = "Azimuth Measure Point Longitude of " & sTmpStr & " exceeds minimum of -180.0." & vbNewLine
                    sErrMess = sErrMess & "Value truncated to -180.0"
                    MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sLong = "-180.0"
                Else
                    sLong = sTmpStr
                End If
            Else
                sErrMess = "Azimuth Measure Point Longitude of " & sTmpStr & " could not be converted to a number."
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sLong = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads up to two obqllat and two obqllong elements from an obqlpt fragment into indices 0 and
    ''' 1 of sLat and sLong, so both arrays need at least two elements. Each value is checked
    ''' separately and raises its own dialog when rejected or clamped.
    ''' </summary>
    Private Sub openObqLinePt(ByVal sLinePt As String, ByRef sLat() As String, ByRef sLong() As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim nrLatValues As Integer
        Dim ii As Integer
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim xnlTimeinfo As Xml.XmlNodeList
        Dim sTmpStr As String
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        nrLatValues = 0
        ii = 0
        dRealVal = 0
        boolVal = False

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sLinePt)
        'sLat(0/1) - Oblique Line Latitude
        'sLong(0/1) - Oblique Line Longitude
        sLat(0) = ""
        ' All four outputs are cleared first, so any point that the XML does not supply comes back
        ' as "".
        sLat(1) = ""
        sLong(0) = ""
        sLong(1) = ""
        xnlTimeinfo = xdocMetadata.SelectNodes("/obqlpt/obqllat")
        ' Count minus one, capped at 1, is the last index to read. With 0 nodes it is -1 and the
        ' loop does not run; with 1 node only index 0 is read; with 3 nodes it becomes 2, is
        ' capped to 1, and the third latitude is ignored.
        nrLatValues = xnlTimeinfo.Count - 1
        If nrLatValues > 1 Then
            nrLatValues = 1
        End If
        For ii = 0 To nrLatValues
            sTmpStr = xnlTimeinfo(ii).InnerText.Trim
            realCheck(sTmpStr, dRealVal, boolVal)
            If boolVal Then
                ' Latitudes are checked inclusively, so exactly 90.0 or -90.0 is kept as typed.
                If dRealVal > 90.0 Then
                    sErrMess = "Oblique Line Latitude of " & sTmpStr & " exceeds maximum of 90.0." & vbNewLine
                    sErrMess = sErrMess & "Value truncated to 90.0"
                    MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sLat(ii) = "90.0"
                ElseIf dRealVal < -90.0 Then
                    sErrMess = "Oblique Line Latitude of " & sTmpStr & " exceeds minimum of -90.0." & vbNewLine
                    sErrMess = sErrMess & "Value truncated to -90.0"
                    MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sLat(ii) = "-90.0"
                Else
                    sLat(ii) = sTmpStr
                End If
            Else
                sErrMess = "Oblique Line Latitude of " & sTmpStr & " could not be converted to a number."
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sLat(ii) = ""
            End If
        Next


        xnlTimeinfo = xdocMetadata.SelectNodes("/obqlpt/obqllong")
        ' The same counter is reused for longitudes, and their count is independent of the
        ' latitudes' count. Two latitudes with one longitude therefore leaves sLong(1) as "".
        nrLatValues = xnlTimeinfo.Count - 1
        If nrLatValues > 1 Then
            nrLatValues = 1
        End If
        For ii = 0 To nrLatValues
            sTmpStr = xnlTimeinfo(ii).InnerText.Trim
            realCheck(sTmpStr, dRealVal, boolVal)
            If boolVal Then
                ' Longitudes use the half-open range: 180.0 becomes "179.99999" and -180.0 is
                ' kept.
                If dRealVal >= 180.0 Then
                    sErrMess = "Oblique Line Longitude of " & sTmpStr & " exceeds maximum of 180.0." & vbNewLine
                    sErrMess = sErrMess & "Value truncated to 179.99999"
                    MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sLong(ii) = "179.99999"
                ElseIf dRealVal < -180.0 Then
                    sErrMess = "Oblique Line Longitude of " & sTmpStr & " exceeds minimum of -180.0." & vbNewLine
                    sErrMess = sErrMess & "Value truncated to -180.0"
                    MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sLong(ii) = "-180.0"
                Else
                    sLong(ii) = sTmpStr
                End If
            Else
                sErrMess = "Oblique Line Longitude of " & sTmpStr & " could not be converted to a number."
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sLong(ii) = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks a svlong fragment with the half-open ±180 longitude rule; openPolarStereo stores the
    ''' result in slot 19.
    ''' </summary>
    Private Sub openStraightLongPole(ByRef sPole As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sPole)
        ' The fragment's root must be svlong, since a missing node makes InnerText throw.
        sTmpStr = xdocMetadata.SelectSingleNode("svlong").InnerText.Trim
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            If dRealVal >= 180.0 Then
                sErrMess = "Straight Vertical Longitude from Pole of " & sTmpStr & " exceeds maximum of 180.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 179.99999"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sPole = "179.99999"
            ElseIf dRealVal < -180.0 Then
                sErrMess = "Straight Vertical Longitude from Pole of " & sTmpStr & " exceeds minimum of -180.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to -180.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sPole = "-180.0"
            Else
                sPole = sTmpStr
            End If
        Else
            sErrMess = "Straight Vertical Longitude from Pole of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sPole = ""
        End If
    End Sub

    ''' <summary>
    ''' Same scale factor rules as openScaleEquator, applied to a fragment whose root is sfprjorg: 0
    ''' to 500 is kept, above 500 becomes "500.0", and below 0 becomes "". openPolarStereo stores
    ''' the result in slot 20.
    ''' </summary>
    Private Sub openScaleProjOrig(ByRef sRealVal As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim dRealVal As Double
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        dRealVal = 0
        boolVal = False
        sTmpStr = ""

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sRealVal)

        sTmpStr = xdocMetadata.SelectSingleNode("sfprjorg").InnerText.Trim
        realCheck(sTmpStr, dRealVal, boolVal)
        If boolVal Then
            ' The upper clamp is inclusive of 500 itself, so 500 is kept as typed and 500.01
            ' becomes "500.0".
            If dRealVal > 500.0 Then
                sErrMess = "Scale Factor at Projection Origin of " & sTmpStr & " exceeds maximum of 500.0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 500.0"
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = "500.0"
            ElseIf dRealVal < 0 Then
                sErrMess = "Scale Factor at Projection Origin of " & sTmpStr & " < 0.0." & vbNewLine
                sErrMess = sErrMess & "Value ignored."
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sRealVal = ""
            Else
                sRealVal = sTmpStr
            End If
        Else
            sErrMess = "Scale Factor at Projection Origin of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sRealVal = ""
        End If
    End Sub


    ''' <summary>
    ''' Checks the landsat element as an integer from 0 to 50 inclusive. Unlike the scale factors, a
    ''' negative value is clamped to "0" rather than blanked: 60 becomes "50", -3 becomes "0", and
    ''' 12 is kept as typed.
    ''' </summary>
    Private Sub openLandsat(ByRef sIntegerVal As String)
        Dim sErrMess As String
        Dim sErrTitle As String
        Dim xdocMetadata As Xml.XmlDocument = New Xml.XmlDocument
        Dim sTmpStr As String
        Dim iStcode As Integer
        Dim iIntegerVal As Integer
        Dim boolVal As Boolean

        sTmpStr = ""
        sErrMess = ""
        sErrTitle = ""
        iStcode = 0
        iIntegerVal = 0
        boolVal = False
        sTmpStr = ""

        sErrTitle = "Retrieval of Map Projection parameters"
        xdocMetadata.LoadXml(sIntegerVal)

        sTmpStr = xdocMetadata.SelectSingleNode("landsat").InnerText.Trim
        ' chkInteger plays the role realCheck has elsewhere. boolVal is taken as the parse
        ' outcome, and iIntegerVal is compared with the bounds only when boolVal is True.
        chkInteger(sTmpStr, iIntegerVal, boolVal)
        If boolVal Then
            If iIntegerVal > 50 Then
                sErrMess = "Landsat of " & sTmpStr & " exceeds maximum of 50." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 50."
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = "50"
            ElseIf iIntegerVal < 0 Then
                sErrMess = "Landsat of " & sTmpStr & " is < 0." & vbNewLine
                sErrMess = sErrMess & "Value truncated to 0."
                MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sIntegerVal = "0"
            Else
                ' An in-range value is stored as the trimmed source text, not as a reformatted
                ' integer.
                sIntegerVal = sTmpStr
            End If
        Else
            sErrMess = "Landsat of " & sTmpStr & " could not be converted to a number."
            MessageBox.Show(sErrMess, sErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            sIntegerVal = ""
        End If
    End Sub

End Class
