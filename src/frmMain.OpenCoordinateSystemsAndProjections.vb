' Reads spatial-reference XML fragments and moves their values into form controls or into a
' planar-settings object. The geographic and local readers write straight to controls on f41. The
' planar reader first parses the planci fragment into a new PlanarClass, then takes exactly one of
' mapproj, gridsys or localp, in that order of precedence, and hands the filled object to
' openSRplanarUpdate. For a map projection, openSRplanarMap picks a per-projection reader by the
' projection's name; each reader stores XML fragments at fixed indexes of a shared 30-slot string
' array, and slots 0 through 28 are then copied into the object with setParam. Fragments pass
' between methods as OuterXml strings, and each method reparses its own copy with a private
' XmlDocument.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Open the Spatial Reference Information"

    ''' <summary>
    ''' Fills the latitude and longitude resolution controls and the coordinate-unit combo box on
    ''' f41 from a fragment whose root element must be geograph, because every XPath here is
    ''' absolute; with any other root, every query matches nothing and no control changes.
    ''' </summary>
    Private Sub openSRgeog(ByVal sGeog As String)
        Dim xmlGeog As New System.Xml.XmlDocument
        Dim newNodes As System.Xml.XmlNodeList
        Dim sNodeData As String = ""
        Dim sErrMsg As String = ""
        Dim sErrHead As String = ""
        Dim iIndex As Integer = 0
        Dim iCount As Integer = 0
        Dim dRes As Double = 0.0
        Dim bError As Boolean = False

        ' LoadXml throws on malformed XML and nothing in this method catches it, so the exception
        ' goes to the caller before any control is touched.
        xmlGeog.LoadXml(sGeog)

        sErrHead = "Spatial Reference error"

        ' Latitude Resolution
        newNodes = xmlGeog.SelectNodes("/geograph/latres")
        ' Only the first matching element is used; any further latres elements are ignored.
        If newNodes.Count > 0 Then
            sNodeData = newNodes.Item(0).InnerText.Trim
            ' realCheck returns its result through dRes and bError, and this code treats bError =
            ' True as a successful conversion and False as a failure.
            realCheck(sNodeData, dRes, bError)
            If bError = True Then
                ' The ceiling is applied before the sign test, so "120" becomes 90 and is
                ' accepted, while "-5" passes through unchanged and reaches the rejection branch
                ' below.
                If dRes > 90.0 Then
                    dRes = 90.0
                End If
                If dRes >= 0.0 Then
                    ' NumericUpDown.Value takes a Decimal, hence the conversion; for a rejected
                    ' value the control keeps whatever it already showed.
                    f41.numLatRes.Value = Convert.ToDecimal(dRes)
                Else
                    sErrMsg = "Geographic Definition" & ControlChars.NewLine
                    sErrMsg += "Latitude Resolution, " & sNodeData & ", less than 0. Value ignored."
                    System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                        System.Windows.Forms.MessageBoxButtons.OK, _
                        System.Windows.Forms.MessageBoxIcon.Error)
                End If
            Else
                sErrMsg = "Geographic Definition" & ControlChars.NewLine
                sErrMsg += "Latitude Resolution, " & sNodeData & ", could not be converted to a real number." & ControlChars.NewLine
                sErrMsg += "Value ignored."
                System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                        System.Windows.Forms.MessageBoxButtons.OK, _
                        System.Windows.Forms.MessageBoxIcon.Error)
            End If
        End If

        ' Longitude resolution
        newNodes = xmlGeog.SelectNodes("/geograph/longres")
        If newNodes.Count > 0 Then
            sNodeData = newNodes.Item(0).InnerText.Trim
            realCheck(sNodeData, dRes, bError)
            If bError = True Then
                ' Same rule as latitude with a ceiling of 180: "200" is set as 180, "-1" is
                ' reported and ignored.
                If dRes > 180.0 Then
                    dRes = 180.0
                End If
                If dRes >= 0.0 Then
                    f41.numLongRes.Value = Convert.ToDecimal(dRes)
                Else
                    sErrMsg = "Geographic Definition" & ControlChars.NewLine
                    sErrMsg += "Longitude Resolution, " & sNodeData & ", less than 0. Value ignored."
                    System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                        System.Windows.Forms.MessageBoxButtons.OK, _
                        System.Windows.Forms.MessageBoxIcon.Error)
                End If
            Else
                sErrMsg = "Geographic Definition" & ControlChars.NewLine
                sErrMsg += "Longitude Resolution, " & sNodeData & ", could not be converted to a real number." & ControlChars.NewLine
                sErrMsg += "Value ignored."
                System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                        System.Windows.Forms.MessageBoxButtons.OK, _
                        System.Windows.Forms.MessageBoxIcon.Error)
            End If
        End If

        ' Geographic Coordinate units
        newNodes = xmlGeog.SelectNodes("/geograph/geogunit")
        If newNodes.Count > 0 Then
            sNodeData = newNodes.Item(0).InnerText.Trim
            ' FindStringExact returns -1 when no item matches the text, and setting SelectedIndex
            ' to -1 clears the selection, so an unknown unit name leaves the combo box blank
            ' rather than keeping its old choice.
            iIndex = f41.cboxGeoCoorUnits.FindStringExact(sNodeData)
            f41.cboxGeoCoorUnits.SelectedIndex = iIndex
        End If

    End Sub

    ''' <summary>
    ''' Copies the trimmed local description and local georeference text into the two text boxes on
    ''' f41; a missing element leaves its text box unchanged.
    ''' </summary>
    Private Sub openSRlocal(ByVal sLocal As String)
        Dim xmlLocal As New System.Xml.XmlDocument
        Dim newNodes As System.Xml.XmlNodeList

        xmlLocal.LoadXml(sLocal)

        ' Local Description
        newNodes = xmlLocal.SelectNodes("/local/localdes")
        If newNodes.Count > 0 Then
            f41.txtLocalDesc.Text = newNodes.Item(0).InnerText.Trim
        End If

        ' Local Geographic Information
        newNodes = xmlLocal.SelectNodes("/local/localgeo")
        If newNodes.Count > 0 Then
            f41.txtLocalGeoInfo.Text = newNodes.Item(0).InnerText.Trim
        End If

    End Sub

    ''' <summary>
    ''' Builds one PlanarClass from a fragment rooted at planar. The coordinate encoding and
    ''' resolution details are read first; then one kind of planar system is loaded into the same
    ''' object and pushed to the form with openSRplanarUpdate.
    ''' </summary>
    Private Sub openSRplanar(ByVal sPlanar As String)
        Dim xmlPlanar As New System.Xml.XmlDocument
        Dim newNodes As System.Xml.XmlNodeList
        Dim newSubNodes As System.Xml.XmlNodeList
        Dim sNodeData As String = ""
        Dim sErrMsg As String = ""
        Dim sErrHead As String = ""
        Dim sEncoding As String = ""
        Dim iIndex As Integer = 0
        Dim iCount As Integer = 0
        Dim dRes As Double = 0.0
        Dim bError As Boolean = False
        Dim planarClass1 As New PlanarClass

        xmlPlanar.LoadXml(sPlanar)
        ' A new object on every call means no setting carries over from a previous open.
        planarClass1 = New PlanarClass()


        ' Get Planar Coordinate Information
        newNodes = xmlPlanar.SelectNodes("/planar/planci")
        ' planci is read before any branch so its encoding, units and resolutions are already on
        ' planarClass1 when openSRplanarUpdate runs.
        If newNodes.Count > 0 Then
            sNodeData = newNodes.Item(0).OuterXml
            openSRplanarCoord(sNodeData, planarClass1)
        End If

        ' Grid Coordinate System
        newNodes = xmlPlanar.SelectNodes("/planar/mapproj")
        ' The three kinds are mutually exclusive here: when mapproj is present, gridsys and localp
        ' are never examined, and gridsys likewise hides localp.
        If newNodes.Count > 0 Then
            sNodeData = newNodes.Item(0).OuterXml
            ' openSRplanarMap takes the object ByRef and sets the projection fields on it before
            ' the update call that follows.
            openSRplanarMap(sNodeData, planarClass1)
            openSRplanarUpdate(planarClass1)
        Else
            ' Grid System
            newNodes = xmlPlanar.SelectNodes("/planar/gridsys")
            If newNodes.Count > 0 Then
                sNodeData = newNodes.Item(0).OuterXml
                openSRplanarGrid(sNodeData, planarClass1)
                openSRplanarUpdate(planarClass1)
            Else
                ' Local Planar Coordinate
                newNodes = xmlPlanar.SelectNodes("/planar/localp")
                ' openSRplanarUpdate is called only inside one of these three branches; if none of
                ' mapproj, gridsys or localp exists, the values read from planci stay in the local
                ' object.
                If newNodes.Count > 0 Then
                    planarClass1.LocalPlanar = True
                    ' Relative XPath from the localp node, so only its direct localpd child
                    ' counts.
                    newSubNodes = newNodes.Item(0).SelectNodes("localpd")
                    If newSubNodes.Count > 0 Then
                        planarClass1.LocalDesc = newSubNodes.Item(0).InnerText.Trim
                    End If
                    newSubNodes = newNodes.Item(0).SelectNodes("localpgi")
                    If newSubNodes.Count > 0 Then
                        planarClass1.LocalGeoRef = newSubNodes.Item(0).InnerText.Trim
                    End If
                    openSRplanarUpdate(planarClass1)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets encoding, distance units and either the coordinate-pair or the distance-and-bearing
    ''' representation on oPlanar. Every numeric resolution passes through the same check: convert
    ''' with realCheck, cap at 100,000 with a warning, then reject negatives; rejected values leave
    ''' the object's field as it was.
    ''' </summary>
    Private Sub openSRplanarCoord(ByVal sPlanar As String, ByRef oPlanar As PlanarClass)
        Dim xmlPlanarCi As New System.Xml.XmlDocument
        Dim newNodes As System.Xml.XmlNodeList
        Dim sNodeData As String = ""
        Dim sErrMsg As String = ""
        Dim sErrHead As String = ""
        Dim iCount As Integer = 0
        Dim dRes As Double = 0.0
        Dim bError As Boolean = False

        ' The fragment arrives as OuterXml, so its root element is planci and the absolute paths
        ' below match it.
        xmlPlanarCi.LoadXml(sPlanar)

        sErrHead = "Spatial Reference error"

        ' Planar Coordinate Encoding Method
        newNodes = xmlPlanarCi.SelectNodes("/planci/plance")
        If newNodes.Count > 0 Then
            oPlanar.Encoding = newNodes.Item(0).InnerText.Trim
        End If

        ' Planar Distance Units
        newNodes = xmlPlanarCi.SelectNodes("/planci/plandu")
        If newNodes.Count > 0 Then
            oPlanar.PlanarUnits = newNodes.Item(0).InnerText.Trim
        End If

        ' coordrep wins over distbrep: distbrep is only looked at when no coordrep element exists.
        newNodes = xmlPlanarCi.SelectNodes("/planci/coordrep")
        iCount = newNodes.Count
        If iCount > 0 Then
            ' The flag is set even when coordrep has no absres or ordres children, so the
            ' representation is marked while its resolutions stay unset.
            oPlanar.CoorRep = True

            ' Abscissa resolution
            Dim newSubNodes As System.Xml.XmlNodeList = newNodes.Item(0).SelectNodes("absres")
            If newSubNodes.Count > 0 Then
                sNodeData = newSubNodes.Item(0).InnerText.Trim
                ' dRes and bError are shared by every field below; each call to realCheck supplies
                ' fresh values before they are read.
                realCheck(sNodeData, dRes, bError)
                If bError = True Then
                    ' Worked case: "250000" shows the warning, becomes 100000 and is then stored
                    ' as 100000D; "-3" is below the cap, fails the sign test and is reported
                    ' without being stored.
                    If dRes > 100000.0 Then
                        sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                        sErrMsg += "Abscissa Resolution, " & sNodeData & ", > 100,000 -- max value for control."
                        sErrMsg += "Value reduced to 100,000."
                        System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                            System.Windows.Forms.MessageBoxButtons.OK, _
                            System.Windows.Forms.MessageBoxIcon.Error)
                        ' Clamping before the sign test is what lets the clamped value fall
                        ' through to the assignment below.
                        dRes = 100000.0
                    End If
                    If dRes >= 0.0 Then
                        ' The object holds Decimal resolutions, so the Double from realCheck is
                        ' converted here.
                        oPlanar.Abscissa = Convert.ToDecimal(dRes)
                    Else
                        sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                        sErrMsg += "Abscissa Resolution, " & sNodeData & ", less than 0. Value ignored."
                        System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                            System.Windows.Forms.MessageBoxButtons.OK, _
                            System.Windows.Forms.MessageBoxIcon.Error)
                    End If
                Else
                    ' An unparseable value such as "abc" only produces this message; Abscissa
                    ' keeps its prior value.
                    sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                    sErrMsg += "Abscissa Resolution, " & sNodeData & ", could not be converted to a real number." & ControlChars.NewLine
                    sErrMsg += "Value ignored."
                    System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                            System.Windows.Forms.MessageBoxButtons.OK, _
                            System.Windows.Forms.MessageBoxIcon.Error)
                End If
            End If

            ' Ordinate resolution
            newSubNodes = newNodes.Item(0).SelectNodes("ordres")
            If newSubNodes.Count > 0 Then
                sNodeData = newSubNodes.Item(0).InnerText.Trim
                realCheck(sNodeData, dRes, bError)
                If bError = True Then
                    If dRes > 100000.0 Then
                        sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                        sErrMsg += "Ordinate Resolution, " & sNodeData & ", > 100,000 -- max value for control."
                        sErrMsg += "Value reduced to 100,000."
                        System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                            System.Windows.Forms.MessageBoxButtons.OK, _
                            System.Windows.Forms.MessageBoxIcon.Error)
                        dRes = 100000.0
                    End If
                    If dRes >= 0.0 Then
                        oPlanar.Ordinate = Convert.ToDecimal(dRes)
                    Else
                        sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                        sErrMsg += "Ordinate Resolution, " & sNodeData & ", less than 0. Value ignored."
                        System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                            System.Windows.Forms.MessageBoxButtons.OK, _
                            System.Windows.Forms.MessageBoxIcon.Error)
                    End If
                Else
                    sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                    sErrMsg += "Ordinate Resolution, " & sNodeData & ", could not be converted to a real number." & ControlChars.NewLine
                    sErrMsg += "Value ignored."
                    System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                            System.Windows.Forms.MessageBoxButtons.OK, _
                            System.Windows.Forms.MessageBoxIcon.Error)
                End If
            End If
        Else
            newNodes = xmlPlanarCi.SelectNodes("/planci/distbrep")
            If newNodes.Count > 0 Then
                ' Marked as bearing representation before its children are read, so the flag is
                ' set even if all children are absent.
                oPlanar.BearingRep = True
                ' Distance resolution
                Dim newSubNodes As System.Xml.XmlNodeList = newNodes.Item(0).SelectNodes("distres")
                If newSubNodes.Count > 0 Then
                    sNodeData = newSubNodes.Item(0).InnerText.Trim
                    realCheck(sNodeData, dRes, bError)
                    If bError = True Then
                        ' Distance resolution uses the same 100,000 cap and non-negative rule as
                        ' the coordinate resolutions.
                        If dRes > 100000.0 Then
                            sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                            sErrMsg += "Distance Resolution, " & sNodeData & ", > 100,000 -- max value for control."
                            sErrMsg += "Value reduced to 100,000."
                            System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                                System.Windows.Forms.MessageBoxButtons.OK, _
                                System.Windows.Forms.MessageBoxIcon.Error)
                            dRes = 100000.0
                        End If
                        If dRes >= 0.0 Then
                            oPlanar.DistanceRes = Convert.ToDecimal(dRes)
                        Else
                            sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                            sErrMsg += "Distance Resolution, " & sNodeData & ", less than 0. Value ignored."
                            System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                                System.Windows.Forms.MessageBoxButtons.OK, _
                                System.Windows.Forms.MessageBoxIcon.Error)
                        End If
                    Else
                        sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                        sErrMsg += "Distance Resolution, " & sNodeData & ", could not be converted to a real number." & ControlChars.NewLine
                        sErrMsg += "Value ignored."
                        System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                                System.Windows.Forms.MessageBoxButtons.OK, _
                                System.Windows.Forms.MessageBoxIcon.Error)
                    End If
                End If

                ' Bearing Resolution
                newSubNodes = newNodes.Item(0).SelectNodes("bearres")
                If newSubNodes.Count > 0 Then
                    sNodeData = newSubNodes.Item(0).InnerText.Trim
                    realCheck(sNodeData, dRes, bError)
                    If bError = True Then
                        ' Bearing resolution also shares the 100,000 cap, independent of the
                        ' bearing units read afterwards.
                        If dRes > 100000.0 Then
                            sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                            sErrMsg += "Bearing Resolution, " & sNodeData & ", > 100,000 -- max value for control."
                            sErrMsg += "Value reduced to 100,000."
                            System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                                System.Windows.Forms.MessageBoxButtons.OK, _
                                System.Windows.Forms.MessageBoxIcon.Error)
                            dRes = 100000.0
                        End If
                        If dRes >= 0.0 Then
                            oPlanar.BearingRes = Convert.ToDecimal(dRes)
                        Else
                            sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                            sErrMsg += "Bearing Resolution, " & sNodeData & ", less than 0. Value ignored."
                            System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                                System.Windows.Forms.MessageBoxButtons.OK, _
                                System.Windows.Forms.MessageBoxIcon.Error)
                        End If
                    Else
                        sErrMsg = "Planar Coordinate Representation" & ControlChars.NewLine
                        sErrMsg += "Bearing Resolution, " & sNodeData & ", could not be converted to a real number." & ControlChars.NewLine
                        sErrMsg += "Value ignored."
                        System.Windows.Forms.MessageBox.Show(sErrMsg, sErrHead, _
                                System.Windows.Forms.MessageBoxButtons.OK, _
                                System.Windows.Forms.MessageBoxIcon.Error)
                    End If
                End If

                ' Bearing Units
                newSubNodes = newNodes.Item(0).SelectNodes("bearunit")
                ' Units, reference direction and reference meridian are copied as trimmed text
                ' with no validation.
                If newSubNodes.Count > 0 Then
                    oPlanar.BearingUnits = newSubNodes.Item(0).InnerText.Trim
                End If

                ' Bearing Reference Direction
                newSubNodes = newNodes.Item(0).SelectNodes("bearrefd")
                If newSubNodes.Count > 0 Then
                    oPlanar.BearingDir = newSubNodes.Item(0).InnerText.Trim
                End If

                ' Bearing Reference Meridian
                newSubNodes = newNodes.Item(0).SelectNodes("bearrefm")
                If newSubNodes.Count > 0 Then
                    oPlanar.BearingMerid = newSubNodes.Item(0).InnerText.Trim
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the projection name from a fragment rooted at mapproj, marks the object as a map
    ''' projection, and uses the name to choose which parameter element to read and which reader
    ''' parses it. The readers fill strMapParValues, and the loop at the end copies it into oPlanar
    ''' slot by slot. Without a mapprojn element nothing on oPlanar changes.
    ''' </summary>
    Private Sub openSRplanarMap(ByVal sPlanar As String, ByRef oPlanar As PlanarClass)
        Dim xmlPlanarMap As New System.Xml.XmlDocument
        Dim newNodes As System.Xml.XmlNodeList
        Dim sErrMsg As String = ""
        Dim sErrHead As String = ""
        Dim iCount As Integer = 0
        ' Dim (29) gives 30 slots, 0 to 29. Slots filled in this file: 0 name, 2 and 3 standard
        ' parallels, 4 central-meridian longitude, 5 origin latitude, 6 false easting, 7 false
        ' northing, 8 equator scale, 9 perspective height, 10 and 11 projection-centre longitude
        ' and latitude, 23 central-meridian scale, 28 other-projection text.
        Dim strMapParValues(29) As String
        Dim sProjName As String = ""
        Dim sParDef As String = ""

        Dim iParam As Integer = 0
        Dim iRet As Integer = 0
        Dim dRes As Double = 0.0
        Dim bError As Boolean = False

        xmlPlanarMap.LoadXml(sPlanar)

        sErrHead = "Spatial Reference error"

        newNodes = xmlPlanarMap.SelectNodes("/mapproj/mapprojn")
        If newNodes.Count > 0 Then
            ' newNodes(0) is the default Item property, the same as newNodes.Item(0) used
            ' elsewhere.
            sProjName = newNodes(0).InnerText.Trim

            ' save the information
            oPlanar.MapProj = True
            oPlanar.MapProjName = sProjName
            ' Slot 0 carries the name so setParam receives it along with the parameters.
            strMapParValues(0) = sProjName

            ' The name must equal one of these Case strings; any other text, even one differing
            ' only in spacing, goes to Case Else and is treated as an other projection.
            Select Case sProjName
                Case "Albers Conical Equal Area"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/albers")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        ' Readers are shared between projections with the same parameter layout;
                        ' sType names the element that wraps the parameters so the reader's XPath
                        ' matches, e.g. "albers" builds "/albers/stdparll".
                        openAlbers(sParDef, strMapParValues, "albers")
                    End If
                Case "Azimuthal Equidistant"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/azimequi")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openAziEqui(sParDef, strMapParValues, "azimequi")
                    End If
                Case "Equidistant Conic"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/equicon")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        ' Equidistant Conic is read with openAlbers using the equicon element,
                        ' giving it the same slots as Albers.
                        openAlbers(sParDef, strMapParValues, "equicon")
                    End If
                Case "Equirectangular"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/equirect")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openEquiRect(sParDef, strMapParValues)
                    End If
                Case "General Vertical Near-sided Projection"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/gvnsp")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openGenVertPersp(sParDef, strMapParValues)
                    End If
                Case "Gnomonic"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/gnomonic")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        ' openGnomonic serves Gnomonic, Lambert Azimuthal, Orthographic, Robinson
                        ' and Stereographic, all filling slots 10, 11, 6 and 7.
                        openGnomonic(sParDef, strMapParValues, "gnomonic")
                    End If
                Case "Lambert Azimuthal Equal Area"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/lamberta")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openGnomonic(sParDef, strMapParValues, "lamberta")
                    End If
                Case "Lambert Conformal Conic"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/lambertc")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        ' Lambert Conformal Conic also uses openAlbers, so up to two standard
                        ' parallels land in slots 2 and 3.
                        openAlbers(sParDef, strMapParValues, "lambertc")
                    End If
                Case "Mercator"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/mercator")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openMercator(sParDef, strMapParValues)
                    End If
                Case "Modified Stereographic for Alaska"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/modsak")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openModAlaska(sParDef, strMapParValues)
                    End If
                Case "Miller Cylindrical"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/miller")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openMiller(sParDef, strMapParValues)
                    End If
                Case "Oblique Mercator"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/obqmerc")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openObqMercator(sParDef, strMapParValues)
                    End If
                Case "Orthographic"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/orthogr")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openGnomonic(sParDef, strMapParValues, "orthogr")
                    End If
                Case "Polar Stereographic"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/polarst")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openPolarStereo(sParDef, strMapParValues)
                    End If
                Case "Polyconic"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/polycon")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        ' Polyconic, Sinusoidal, Transverse Mercator and van der Grinten share
                        ' openAziEqui; only transmer also reads a scale factor into slot 23.
                        openAziEqui(sParDef, strMapParValues, "polycon")
                    End If
                Case "Robinson"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/robinson")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openGnomonic(sParDef, strMapParValues, "robinson")
                    End If
                Case "Sinusoidal"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/sinusoid")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openAziEqui(sParDef, strMapParValues, "sinusoid")
                    End If
                Case "Space Oblique Mercator"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/spaceobq")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openSpaceMercator(sParDef, strMapParValues)
                    End If
                Case "Stereographic"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/stereo")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openGnomonic(sParDef, strMapParValues, "stereo")
                    End If
                Case "Transverse Mercator"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/transmer")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openAziEqui(sParDef, strMapParValues, "transmer")
                    End If
                Case "van der Grinten"
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/vdgrin")
                    If newNodes.Count > 0 Then
                        sParDef = newNodes(0).OuterXml
                        openAziEqui(sParDef, strMapParValues, "vdgrin")
                    End If
                Case Else
                    ' Other projection
                    newNodes = xmlPlanarMap.SelectNodes("/mapproj/otherprj")
                    If newNodes.Count > 0 Then
                        ' Unlike the other branches this stores trimmed inner text, not an XML
                        ' fragment, in slot 28.
                        sParDef = newNodes(0).InnerText.Trim
                        strMapParValues(28) = sParDef
                    End If

            End Select

            ' write the information
            ' Fill in the value
            iCount = 28
            ' Slot 29 is not passed on. Slots that no reader filled are still Nothing, so setParam
            ' receives Nothing for every parameter the chosen projection did not supply.
            For iParam = 0 To iCount
                oPlanar.setParam(iParam, strMapParValues(iParam))
            Next iParam

        End If

    End Sub

    ''' <summary>
    ''' Reads up to two standard parallels plus the central meridian, origin latitude and false
    ''' easting/northing from the element named by sType. Each fragment is given to its open routine
    ''' and its OuterXml is also stored in the matching slot of sParValues.
    ''' </summary>
    Private Sub openAlbers(ByVal sAlbers As String, ByRef sParValues As String(), ByVal sType As String)
        Dim xmlAlbers As New System.Xml.XmlDocument
        Dim sSearch As String = ""
        Dim sData As String = ""
        Dim newNodes As System.Xml.XmlNodeList
        Dim iStdCount As Integer = 0
        Dim iLoop As Integer = 0

        xmlAlbers.LoadXml(sAlbers)

        ' Standard parallels
        sSearch = "/" & sType & "/stdparll"
        newNodes = xmlAlbers.SelectNodes(sSearch)
        ' Worked case: three stdparll nodes give 2, capped to 1, so slots 2 and 3 get the first
        ' two; one node gives 0 and fills only slot 2; none gives -1 and the loop body does not
        ' run.
        iStdCount = newNodes.Count - 1
        If iStdCount > 1 Then
            iStdCount = 1
        End If
        For iLoop = 0 To iStdCount
            sData = newNodes(iLoop).OuterXml
            openStdParallel(sData)
            ' Parallel k goes to slot k + 2, so the first is at 2 and the second at 3.
            sParValues(iLoop + 2) = sData
        Next iLoop

        ' Longitude of Central Meridian
        sSearch = "/" & sType & "/longcm"
        newNodes = xmlAlbers.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            ' The fragment is both handed to openLongCentMerid and kept as raw XML in slot 4; the
            ' array holds XML text, not parsed numbers.
            openLongCentMerid(sData)
            sParValues(4) = sData
        End If

        ' Latitude of Projection Center
        sSearch = "/" & sType & "/latprjo"
        newNodes = xmlAlbers.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLatProjOrig(sData)
            sParValues(5) = sData
        End If

        ' False Easting
        sSearch = "/" & sType & "/feast"
        newNodes = xmlAlbers.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            ' The same openEastNorth routine handles both false easting and northing, told which
            ' one by the label argument.
            openEastNorth(sData, "Easting")
            sParValues(6) = sData
        End If

        ' False Northing
        sSearch = "/" & sType & "/fnorth"
        newNodes = xmlAlbers.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Northing")
            sParValues(7) = sData
        End If

    End Sub

    ''' <summary>
    ''' Reads central-meridian longitude, origin latitude and false easting/northing under the
    ''' element named by sType into slots 4 to 7, plus the central-meridian scale factor when sType
    ''' is transmer.
    ''' </summary>
    Private Sub openAziEqui(ByVal sAziEqui As String, ByRef sParValues As String(), ByVal sType As String)
        Dim xmlAziEqui As New System.Xml.XmlDocument
        Dim sSearch As String = ""
        Dim sData As String = ""
        Dim newNodes As System.Xml.XmlNodeList
        Dim iStdCount As Integer = 0
        Dim iLoop As Integer = 0

        xmlAziEqui.LoadXml(sAziEqui)

        ' Longitude of Central Meridian
        sSearch = "/" & sType & "/longcm"
        newNodes = xmlAziEqui.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLongCentMerid(sData)
            sParValues(4) = sData
        End If

        ' Latitude of Projection Origin
        sSearch = "/" & sType & "/latprjo"
        newNodes = xmlAziEqui.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLatProjOrig(sData)
            sParValues(5) = sData
        End If

        ' False Easting
        sSearch = "/" & sType & "/feast"
        newNodes = xmlAziEqui.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Easting")
            sParValues(6) = sData
        End If

        ' False Northing
        sSearch = "/" & sType & "/fnorth"
        newNodes = xmlAziEqui.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Northing")
            sParValues(7) = sData
        End If

        ' The comparison uses the element name passed in, not the projection name, so only the
        ' "transmer" call from openSRplanarMap reaches this branch.
        If sType = "transmer" Then
            ' Scale factor at central meridian
            sSearch = "/" & sType & "/sfctrmer"
            newNodes = xmlAziEqui.SelectNodes(sSearch)
            If newNodes.Count > 0 Then
                sData = newNodes(0).OuterXml
                openScaleCentMerid(sData)
                sParValues(23) = sData
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same fields and slots as openAlbers, but with the equicon element fixed in the XPath instead
    ''' of passed in.
    ''' </summary>
    Private Sub openEquiConic(ByVal sEquiConic As String, ByRef sParValues As String())
        Dim xmlEquiConic As New System.Xml.XmlDocument
        Dim sData As String = ""
        Dim newNodes As System.Xml.XmlNodeList
        Dim iStdCount As Integer = 0
        Dim iLoop As Integer = 0

        xmlEquiConic.LoadXml(sEquiConic)

        ' Standard parallels
        newNodes = xmlEquiConic.SelectNodes("/equicon/stdparll")
        ' Same capping as openAlbers: at most two parallels, into slots 2 and 3.
        iStdCount = newNodes.Count - 1
        If iStdCount > 1 Then
            iStdCount = 1
        End If
        For iLoop = 0 To iStdCount
            sData = newNodes(iLoop).OuterXml
            openStdParallel(sData)
            sParValues(iLoop + 2) = sData
        Next iLoop

        ' Longitude of Central Meridian
        newNodes = xmlEquiConic.SelectNodes("/equicon/longcm")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLongCentMerid(sData)
            sParValues(4) = sData
        End If

        ' Latitude of Projection Center
        newNodes = xmlEquiConic.SelectNodes("/equicon/latprjo")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLatProjOrig(sData)
            sParValues(5) = sData
        End If

        ' False Easting
        newNodes = xmlEquiConic.SelectNodes("/equicon/feast")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Easting")
            sParValues(6) = sData
        End If

        ' False Northing
        newNodes = xmlEquiConic.SelectNodes("/equicon/fnorth")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Northing")
            sParValues(7) = sData
        End If

    End Sub

    ''' <summary>
    ''' Reads one standard parallel into slot 2, the central meridian into slot 4 and false
    ''' easting/northing into 6 and 7; only the first stdparll is used.
    ''' </summary>
    Private Sub openEquiRect(ByVal sEquiRect As String, ByRef sParValues As String())
        Dim xmlEquiRect As New System.Xml.XmlDocument
        Dim sData As String = ""
        Dim newNodes As System.Xml.XmlNodeList
        Dim iStdCount As Integer = 0
        Dim iLoop As Integer = 0

        xmlEquiRect.LoadXml(sEquiRect)

        ' Latitude of true scale
        newNodes = xmlEquiRect.SelectNodes("/equirect/stdparll")
        ' Only one parallel is taken here, so slot 3 stays Nothing.
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openStdParallel(sData)
            sParValues(2) = sData
        End If

        ' Longitude of central meridian
        newNodes = xmlEquiRect.SelectNodes("/equirect/longcm")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLongCentMerid(sData)
            sParValues(4) = sData
        End If

        ' False Easting
        newNodes = xmlEquiRect.SelectNodes("/equirect/feast")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Easting")
            sParValues(6) = sData
        End If

        ' False Northing
        newNodes = xmlEquiRect.SelectNodes("/equirect/fnorth")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Northing")
            sParValues(7) = sData
        End If

    End Sub

    ''' <summary>
    ''' Reads perspective-point height into slot 9, projection-centre longitude and latitude into 10
    ''' and 11, and false easting/northing into 6 and 7.
    ''' </summary>
    Private Sub openGenVertPersp(ByVal sGVNP As String, ByRef sParValues As String())
        Dim xmlGVNP As New System.Xml.XmlDocument
        Dim sData As String = ""
        Dim newNodes As System.Xml.XmlNodeList
        Dim iStdCount As Integer = 0
        Dim iLoop As Integer = 0

        xmlGVNP.LoadXml(sGVNP)

        ' height of perspective point
        newNodes = xmlGVNP.SelectNodes("/gvnsp/heightpt")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openHtPersPoint(sData)
            sParValues(9) = sData
        End If

        ' Longitude of projection center
        newNodes = xmlGVNP.SelectNodes("/gvnsp/longpc")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLongProjCent(sData)
            sParValues(10) = sData
        End If

        ' Latitude of projection center
        newNodes = xmlGVNP.SelectNodes("/gvnsp/latprjc")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLatProjCent(sData)
            sParValues(11) = sData
        End If

        ' False Easting
        newNodes = xmlGVNP.SelectNodes("/gvnsp/feast")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Easting")
            sParValues(6) = sData
        End If

        ' False Northing
        newNodes = xmlGVNP.SelectNodes("/gvnsp/fnorth")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Northing")
            sParValues(7) = sData
        End If

    End Sub

    ''' <summary>
    ''' Reads projection-centre longitude and latitude into slots 10 and 11 and false
    ''' easting/northing into 6 and 7, using sType as the wrapping element name.
    ''' </summary>
    Private Sub openGnomonic(ByVal sGnomonic As String, ByRef sParValues As String(), ByVal sType As String)
        Dim xmlGnomonic As New System.Xml.XmlDocument
        Dim sSearch As String = ""
        Dim sData As String = ""
        Dim newNodes As System.Xml.XmlNodeList
        Dim iStdCount As Integer = 0
        Dim iLoop As Integer = 0

        xmlGnomonic.LoadXml(sGnomonic)

        ' Longitude of Projection Center
        sSearch = "/" & sType & "/longpc"
        newNodes = xmlGnomonic.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLongProjCent(sData)
            sParValues(10) = sData
        End If

        ' Latitude of Projection Center
        sSearch = "/" & sType & "/latprjc"
        newNodes = xmlGnomonic.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLatProjCent(sData)
            sParValues(11) = sData
        End If

        ' False Easting
        sSearch = "/" & sType & "/feast"
        newNodes = xmlGnomonic.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Easting")
            sParValues(6) = sData
        End If

        ' False Northing
        sSearch = "/" & sType & "/fnorth"
        newNodes = xmlGnomonic.SelectNodes(sSearch)
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Northing")
            sParValues(7) = sData
        End If

    End Sub

    ''' <summary>
    ''' Reads the central meridian and false easting/northing, then either a latitude of true scale
    ''' or a scale factor at the equator, never both.
    ''' </summary>
    Private Sub openMercator(ByVal sMercator As String, ByRef sParValues As String())
        Dim xmlMercator As New System.Xml.XmlDocument
        Dim sData As String = ""
        Dim newNodes As System.Xml.XmlNodeList
        Dim iStdCount As Integer = 0
        Dim iLoop As Integer = 0

        xmlMercator.LoadXml(sMercator)

        ' Longitude of Central Meridian
        newNodes = xmlMercator.SelectNodes("/mercator/longcm")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLongCentMerid(sData)
            sParValues(4) = sData
        End If

        ' False Easting
        newNodes = xmlMercator.SelectNodes("/mercator/feast")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Easting")
            sParValues(6) = sData
        End If

        ' False Northing
        newNodes = xmlMercator.SelectNodes("/mercator/fnorth")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Northing")
            sParValues(7) = sData
        End If

        ' Latitude of true scale
        newNodes = xmlMercator.SelectNodes("/mercator/stdparll")
        ' stdparll takes precedence: sfequat is only read when there is no stdparll, so slot 8
        ' stays Nothing whenever slot 2 is filled.
        If newNodes.Count > 0 Then
            ' iLoop is still 0 at this point, so the first stdparll node is read.
            sData = newNodes(iLoop).OuterXml
            openStdParallel(sData)
            sParValues(2) = sData
        Else
            ' Scale factor at the equator
            newNodes = xmlMercator.SelectNodes("/mercator/sfequat")
            If newNodes.Count > 0 Then
                sData = newNodes(0).OuterXml
                openScaleEquator(sData)
                sParValues(8) = sData
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads only false easting and northing, into slots 6 and 7.
    ''' </summary>
    Private Sub openModAlaska(ByVal sModAlaska As String, ByRef sParValues As String())
        Dim xmlModAlaska As New System.Xml.XmlDocument
        Dim sData As String = ""
        Dim newNodes As System.Xml.XmlNodeList
        Dim iStdCount As Integer = 0
        Dim iLoop As Integer = 0

        xmlModAlaska.LoadXml(sModAlaska)

        ' There are no parameters for Modified Stereographic for Alaska 
        '   that are not covered elsewhere

        ' False Easting
        newNodes = xmlModAlaska.SelectNodes("/modsak/feast")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Easting")
            sParValues(6) = sData
        End If

        ' False Northing
        newNodes = xmlModAlaska.SelectNodes("/modsak/fnorth")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Northing")
            sParValues(7) = sData
        End If

    End Sub

    ''' <summary>
    ''' Reads the central meridian into slot 4 and false easting/northing into slots 6 and 7.
    ''' </summary>
    Private Sub openMiller(ByVal sMiller As String, ByRef sParValues As String())
        Dim xmlMiller As New System.Xml.XmlDocument
        Dim sData As String = ""
        Dim newNodes As System.Xml.XmlNodeList
        Dim iStdCount As Integer = 0
        Dim iLoop As Integer = 0

        xmlMiller.LoadXml(sMiller)

        ' Longitude of central meridian
        newNodes = xmlMiller.SelectNodes("/miller/longcm")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openLongCentMerid(sData)
            sParValues(4) = sData
        End If

        ' False Easting
        newNodes = xmlMiller.SelectNodes("/miller/feast")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Easting")
            sParValues(6) = sData
        End If

        ' False Northing
        newNodes = xmlMiller.SelectNodes("/miller/fnorth")
        If newNodes.Count > 0 Then
            sData = newNodes(0).OuterXml
            openEastNorth(sData, "Northing")
            sParValues(7) = sData
        End If

    End Sub

#End Region

End Class
