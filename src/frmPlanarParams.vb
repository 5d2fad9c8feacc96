Option Strict On
Option Explicit On
Imports VB = Microsoft.VisualBasic

Public Class frmPlanarParams
    ''' <summary>
    ''' Shared flag that the caller reads after the dialog closes. It is True only when OK got
    ''' through every check, and False after Cancel. Because it is Shared, every instance of this
    ''' form writes the same value.
    ''' </summary>
    Public Shared bUpdate As Boolean
    ''' <summary>
    ''' Also Shared, so opening a second instance replaces the array that the first instance writes
    ''' to.
    ''' </summary>
    Public Shared sParArray() As String

    ' Paramater Array definitions
    '
    'array item type
    ' 0: string  single-value real or int; name of parameter
    ' 1: string single-value real or int; parameter value
    ' 2: string double-value real or int; standard parallel 1
    ' 3: string double-value real or int; standard parallel 2
    ' 4: string double-value real or int; longitude of central meridian
    ' 5: string double-value real or int; latitude of projection origin
    ' 6: string double-value real or int; false easting
    ' 7: string double-value real or int; false northing
    ' 8: string double-value real or int; scale factor at equator
    ' 9: string double-value real or int; height of persepctive point above surface 
    '10: string double-value real or int; longitude of projection center
    '11: string double-value real or int; latitude of projection center
    '12: string double-value real or int; scale factor at center line
    '13: string double-value real or int; oblique line azimuth
    '14: string double-value real or int; oblique line longitude
    '15: string double-value real or int; oblique line latitude
    '16: string double-value real or int; oblique line longitude-1
    '17: string double-value real or int; oblique line latitude-2
    '18: string double-value real or int; oblique line longitude-2
    '19: string double-value real or int; straight vertical longitude from pole
    '20: string double-value real or int; scale factor at projection origin
    '21: string integer; landsat number
    '22: string integer; path number
    '23: string double real or int; scale factor at central meridian
    '24: string integer; UTM zone number
    '25: string single letter/character; UPS zone identifier
    '26: string integer; SPCS zone identifier
    '27: string integer; ARC system zone identifier
    '28: string text string; Other projection text description


    Public Sub New(ByVal sInArray() As String)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        sParArray = sInArray
    End Sub


#Region "Form behavior functions"

    Private Sub frmPlanarParams_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset on every load, so a True left by an earlier instance is not taken as this one's
        ' result.
        bUpdate = False
        'When screen is loading, turn OFF all checkboxes and numupdown boxes
        Call initialTurnOff()
        'Update the planar form label to show the cooresponding planar system
        Dim sPlan As String
        Dim sProj As String
        Dim sTitle As String
        Dim iLen As Integer
        sPlan = sParArray(0)
        sProj = sParArray(1)
        ' Example: system "State Plane Coordinate System 1983" with projection "Lambert Conformal
        ' Conic" gives the title "Planar Parameters — State Plane Coordinate System 1983: Lambert
        ' Conformal Conic".
        sTitle = "Planar Parameters — " & sParArray(0)
        iLen = 0
        'If sParArray(1) is not a null string, add to title
        If sParArray(1) <> "" Then
            sTitle = sTitle & ": " & sParArray(1)
        End If
        Me.Text = sTitle
        'Based on the planar system & projection identified with regard to the byte
        'values denoted in the layer parameter Eainfo.detailed.attrlabel = PlanGrid 
        'activate (check) and enble (activate numupdown or combo box control) for those
        'parameters used as arguements in the identified coordinate system.  Then, if 
        'the data field "Value" in the layer parameter metadata record is filled, 
        'transfer the value to the control on this form, otherwise leave the "default"
        'value set in this current form.
        Select Case sPlan

            Case "Albers Conical Equal Area"
                Call setStdParallel(2)
                Call setLongCentMerid()
                Call setLatProjOrig()
                Call setEastNorth()

            Case "Azimuthal Equidistant"
                Call setAzimuthal()

            Case "Equidistant Conic"
                Call setStdParallel(2)
                Call setLongCentMerid()
                Call setLatProjOrig()
                Call setEastNorth()

            Case "Equirectangular"
                Call setEquirectangular()

            Case "General Vertical Near-sided Projection"
                Call setPersPoint()
                Call setProjCenter(2)
                Call setEastNorth()

            Case "Gnomonic"
                Call setProjCenter(2)
                Call setEastNorth()

            Case "Lambert Azimuthal Equal Area"
                Call setProjCenter(2)
                Call setEastNorth()

            Case "Lambert Conformal Conic"
                Call setLambert()

            Case "Mercator"
                ' pnlOblique holds one two-way choice shared by Mercator, Oblique Mercator and
                ' Polar Stereographic. Its labels are rewritten for each projection, and the two
                ' buttons exclude each other because they sit in the same panel.
                pnlOblique.Enabled = True
                rdoAzimuth.Checked = False
                rdoAzimuth.Text = "Standard Parallel"
                rdoPoint.Checked = False
                rdoPoint.Text = "Scale Factor at Equator"
                'Overries the setting in the paraeter file
                If sParArray(2) = "" And sParArray(8) = "" Then
                ElseIf sParArray(2) <> "" Then
                    ' When both index 2 and index 8 are filled, the standard parallel wins and
                    ' index 8 is not shown. When both are empty, neither button is checked, and OK
                    ' then refuses to close until the user picks one. Checking this button also
                    ' raises rdoAzimuth_CheckedChanged. The explicit call below loads index 2
                    ' whatever name the handler keys on.
                    rdoAzimuth.Checked = True
                    Call setStdParallel(1)
                Else
                    ' Checking this button raises rdoPoint_CheckedChanged, which enables
                    ' numEquator and resets it to 0. The stored scale factor must therefore be
                    ' assigned after this line, or the handler's reset would replace it.
                    rdoPoint.Checked = True
                    chkEquator.Checked = True
                    numEquator.Enabled = True
                    numEquator.Value = Convert.ToDecimal(sParArray(8))
                End If
                Call setLongCentMerid()
                Call setEastNorth()

            Case "Modified Stereographic for Alaska"
                Call setEastNorth()

            Case "Miller Cylindrical"
                Call setLongCentMerid()
                Call setEastNorth()

            Case "Oblique Mercator"
                Call setObliqMercator()

            Case "Orthographic"
                Call setProjCenter(2)
                Call setEastNorth()

            Case "Polar Stereographic"
                Call setPolarStereo()

            Case "Polyconic"
                Call setPolyconic()

            Case "Robinson"
                Call setProjCenter(1)
                Call setEastNorth()

            Case "Sinusoidal"
                Call setLongCentMerid()
                Call setEastNorth()

            Case "Space Oblique Mercator"
                chkLandsat.Checked = True
                numLandsat.Enabled = True
                ' numLandsat accepts 0 to 50 and numPath accepts 0 to 500, so stored values
                ' outside those ranges cannot be loaded.
                If sParArray(21) = "" Then
                    numLandsat.Value = 0
                Else
                    numLandsat.Value = Convert.ToDecimal(sParArray(21))
                End If
                chkPath.Checked = True
                numPath.Enabled = True
                If sParArray(22) = "" Then
                    numPath.Value = 0
                Else
                    numPath.Value = Convert.ToDecimal(sParArray(22))
                End If
                Call setEastNorth()

            Case "Stereographic"
                Call setProjCenter(2)
                Call setEastNorth()

            Case "Transverse Mercator"
                Call setTransMercator()

            Case "van der Grinten"
                Call setLongCentMerid()
                Call setEastNorth()
            Case "Universal Transverse Mercator"
                chkUTM.Checked = True
                numUTM.Enabled = True
                ' numUTM accepts -60 to 60, and an empty entry shows 0.
                If sParArray(24) = "" Then
                    numUTM.Value = 0
                Else
                    numUTM.Value = Convert.ToDecimal(sParArray(24))
                End If
                Call setTransMercator()
            Case "Universal Polar Stereographic"
                chkUPS.Checked = True
                cboxUPS.Enabled = True
                If sParArray(25) = "" Then
                    'No selection
                    cboxUPS.SelectedIndex = -1

                Else
                    'Index of new string
                    iLen = cboxUPS.FindStringExact(sParArray(25))
                    cboxUPS.SelectedIndex = iLen
                End If
                Call setPolarStereo()

            ' Both State Plane datums share one layout. The zone from index 26 is loaded before
            ' the base projection's parameters.
            Case "State Plane Coordinate System 1927", "State Plane Coordinate System 1983"
                chkSPCS.Checked = True
                numSPCS.Enabled = True
                If sParArray(26) = "" Then
                    numSPCS.Value = 0
                Else
                    numSPCS.Value = Convert.ToDecimal(sParArray(26))
                End If
                ' Only these four base projections load further parameters. Any other projection
                ' under a State Plane system shows just the zone.
                Select Case sProj
                    Case "Lambert Conformal Conic"
                        Call setLambert()
                    Case "Transverse Mercator"
                        Call setTransMercator()
                    Case "Oblique Mercator"
                        Call setObliqMercator()
                    Case "Polyconic"
                        Call setPolyconic()
                End Select
            Case "ARC Coordinate System"
                chkARC.Checked = True
                numARC.Enabled = True
                If sParArray(27) = "" Then
                    ' numARC has a Minimum of 1 and a Maximum of 18. Assigning 0 would raise
                    ' ArgumentOutOfRangeException, so 1 is the lowest usable default.
                    numARC.Value = 1 'set default
                Else
                    numARC.Value = Convert.ToDecimal(sParArray(27))
                End If
                ' The same holds for ARC: only Equirectangular and Azimuthal Equidistant load
                ' further parameters.
                Select Case sProj
                    Case "Equirectangular"
                        Call setEquirectangular()
                    Case "Azimuthal Equidistant"
                        Call setAzimuthal()
                End Select
            Case "other grid system"
                chkOther.Checked = True
                txtOther.Enabled = True
                txtOther.Text = sParArray(28)
            ' Any system name not listed above is handled as an other grid system. Only the
            ' description box is shown, and OK saves its text to index 28.
            Case Else
                chkOther.Checked = True
                txtOther.Enabled = True
                txtOther.Text = sParArray(28)
        End Select
    End Sub

    'Sub to initially set all form widgets as off
    Private Sub initialTurnOff()
        'First initialize ALL checkboxes to False and ALL Numericupdown boxes
        chkStd1.Checked = False
        chkStd2.Checked = False
        chkLongCenMer.Checked = False
        chkLatProjOrig.Checked = False
        chkEasting.Checked = False
        chkNorthing.Checked = False
        chkEquator.Checked = False
        chkPerspective.Checked = False
        chkLProjCen.Checked = False
        chkLatPCen.Checked = False
        chkCenLine.Checked = False
        chkAzAngle.Checked = False
        chkAzLong.Checked = False
        chkObLiLat1.Checked = False
        chkObLiLong1.Checked = False
        chkObLiLat2.Checked = False
        chkObLiLong2.Checked = False
        chkVertLong.Checked = False
        chkProjOrig.Checked = False
        chkCentMerid.Checked = False
        chkLandsat.Checked = False
        chkPath.Checked = False
        chkUTM.Checked = False
        chkUPS.Checked = False
        chkSPCS.Checked = False
        chkARC.Checked = False
        chkOther.Checked = False

        numStdP1.Enabled = False
        numStdP2.Enabled = False
        numLongCenMerid.Enabled = False
        numLatProjOrig.Enabled = False
        numEasting.Enabled = False
        numNorthing.Enabled = False
        numEquator.Enabled = False
        numPerspective.Enabled = False
        numLongPCen.Enabled = False
        numLatPCen.Enabled = False
        numCenLine.Enabled = False
        numAzAngle.Enabled = False
        numAzLong.Enabled = False
        numObLiLat1.Enabled = False
        numObLiLong1.Enabled = False
        numObLiLat2.Enabled = False
        numObLiLong2.Enabled = False
        numVertLong.Enabled = False
        numProjOrig.Enabled = False
        numCentMerid.Enabled = False
        numLandsat.Enabled = False
        numPath.Enabled = False
        numUTM.Enabled = False
        cboxUPS.Enabled = False
        numSPCS.Enabled = False
        numARC.Enabled = False
        txtOther.Enabled = False
        'Turn off the group boxes
        rdoAzimuth.Checked = False
        ' Clearing the buttons raises their CheckedChanged handlers only when one was checked. On
        ' a freshly built form neither is checked, so no other widget is touched.
        rdoPoint.Checked = False
        pnlOblique.Enabled = False
    End Sub
    '
    '  Routines to set the value of the numup updown boxes and enable the corresponding
    '  UI objects that hold the elements values passed in the parameter array.
    '
    '  Set the standard parallel values - standard parallels are the latitude lines
    '  of a map projection along which the scale and size of the geographic features is
    '  true (i.e. the projection is neither stretched nor compressed). One or two standard
    '  parallels may be identified for certain map projections, while others have a standard
    '  parallel placed by other parameters.  Defined as part of "Parallel, Earth"
    '  item: "1.4.2.1.2 - Standard parallel, plane (mandatory if used)
    '
    Private Sub setStdParallel(ByVal iNum As Integer)
        'Set the values for the standard parallels
        chkStd1.Checked = True
        ' iNum is 1 or 2. Any value other than 2 loads only the first parallel from index 2; the
        ' second parallel comes from index 3. Empty entries load as 0.
        numStdP1.Enabled = True
        If sParArray(2) = "" Then
            numStdP1.Value = 0
        Else
            ' Convert.ToDecimal raises FormatException on text that is not a number in the current
            ' culture. Assigning a value outside the box's Minimum to Maximum raises
            ' ArgumentOutOfRangeException; the range here is -90 to 90. Every loader in this form
            ' has these same two preconditions.
            numStdP1.Value = Convert.ToDecimal(sParArray(2))
        End If
        If iNum = 2 Then
            chkStd2.Checked = True
            numStdP2.Enabled = True
            If sParArray(3) = "" Then
                numStdP2.Value = 0
            Else
                numStdP2.Value = Convert.ToDecimal(sParArray(3))
            End If
        End If
    End Sub
    'Set the Longitude of the Central Meridian, the meridian along the center of the projection.  It is
    'used with several projections as a starting point for parameters and measurements defined as parameters.
    'it is not to be confused with the longitude of origin parameter found in some projections.
    'Defined as part of "Longitude, Plane"
    'item:  "1.4.2.2.1 - Longitude of central meridian (mandatory if used)
    Private Sub setLongCentMerid()
        chkLongCenMer.Checked = True
        numLongCenMerid.Enabled = True
        If sParArray(4) = "" Then
            numLongCenMerid.Value = 0
        Else
            numLongCenMerid.Value = Convert.ToDecimal(sParArray(4))
        End If
    End Sub
    'Set the Latitude of the Origin of Projection, the latitude of the origin of the x,y coordinate
    'system used to define all of the planar coordinate locations of geographic features within
    'the projected area.  Defined as part of "Latitude, Plane"
    'item: "1.4.2.1.1 - Latitude of projection origin (mandatory if used)"
    Private Sub setLatProjOrig()
        chkLatProjOrig.Checked = True
        numLatProjOrig.Enabled = True
        If sParArray(5) = "" Then
            numLatProjOrig.Value = 0
        Else
            numLatProjOrig.Value = Convert.ToDecimal(sParArray(5))
        End If
    End Sub
    'Set the Eastings and Northings False values to avoid negative numbering of the Origin location from
    'which the Map Grid coordinates (i.e. meter values) are reckoned.  This removes any negative coordinate
    'references from "Coordinate System" item:  "1.4.1.2 - Grid Coordinate System - 509 - Empty"
    'Usually added to the Longitude of Origin and some other projection parameter location to avoid
    'negative coordinate values (referenced from the plane origin).  Needed in the Easting and Northing
    '"Coordinate Definition Item values found in the Spatial Reference Information.
    'This false easting and false northing is a coordinate pair added to any location to ensure that all
    'coordinate values related to the defined coordinate plane are either zero or positive which is of
    'benefit to those processing systems that accept only such coordinates.
    Private Sub setEastNorth()
        'Set the Easting and Northing values
        'The false easting and false northing is a coordinate pair added to any location to ensure that all
        'coordinate values related to the defined coordinate plane are either zero or positive.  These
        'definitions could fall in the "Grid_Coordinate_System" item: "1.4.1.2 - Grid Coordinate_
        'System - 509 - Empty" category.  This seems to be an EPSG definition and has been placed
        'in the Planar Parameters detailed definitions under "Grid_Coordinate System"
        chkEasting.Checked = True
        numEasting.Enabled = True
        If sParArray(6) = "" Then
            numEasting.Value = 0
        Else
            numEasting.Value = Convert.ToDecimal(sParArray(6))
        End If
        chkNorthing.Checked = True
        numNorthing.Enabled = True
        If sParArray(7) = "" Then
            numNorthing.Value = 0
        Else
            numNorthing.Value = Convert.ToDecimal(sParArray(7))
        End If
    End Sub
    'Set the height of the Persepective Point Above the Surface parameter.  It is the height above the
    'earth surface for the view source location of the View point projection. The Standard value
    'for this is one datum.  Note that the maximum value is arbitrary and could be a problem for
    'users who are looking from very high altitudes.
    '"Earth Coordinates" item"  "1.4.1.4 Local Planar System from Earth Coordinates"
    'Defined in 1.4.1.4.5 - Perspective Point Height above Surface (9)
    Private Sub setPersPoint()
        'Set the value for the Persepective point above surface
        chkPerspective.Checked = True
        numPerspective.Enabled = True
        If sParArray(9) = "" Then
            numPerspective.Value = 0
        Else
            numPerspective.Value = Convert.ToDecimal(sParArray(9))
        End If
    End Sub
    'Set the Latitude and Longitude of the Center Point of the projection. Needed for View point projection.
    'Defined as part of "Longitude, Plane" and "Latitude, Plane"
    'item: "1.4.2.2.4 Point projection center longitude"
    'item: "1.4.2.1.6 Point projection center latitude"
    Private Sub setProjCenter(ByVal iNum As Integer)
        ' Only the longitude is required for a sphere otherwise both longitude and latitude
        'are required for an ellipsoid.
        'Set the Longitude value
        chkLProjCen.Checked = True
        ' An iNum of 2 also loads the latitude from index 11. Robinson passes 1 and gets only the
        ' longitude from index 10.
        numLongPCen.Enabled = True
        If sParArray(10) = "" Then
            numLongPCen.Value = 0
        Else
            numLongPCen.Value = Convert.ToDecimal(sParArray(10))
        End If
        'Set the Latitude value, if second argument is set to 2
        If iNum = 2 Then
            chkLatPCen.Checked = True
            numLatPCen.Enabled = True
            If sParArray(11) = "" Then
                numLatPCen.Value = 0
            Else
                numLatPCen.Value = Convert.ToDecimal(sParArray(11))
            End If
        End If
    End Sub
    '
    '   Cylindrical Group
    '
    'Set the Transverse Mercator method "Scale Factor at the Central Meridian" value.
    'The "Scale Factor at Projection Origin" parameter is a synonym for this and can be
    'found in the following locations"
    '"Projection, Plane" item: "1.4.2.2.3 Scale factor at central meridian (mandatory if used)"
    '"other Projections"
    '    "Polar Stereographic"
    '       "1.4.1.4.19 Scale factor at projection origin - Scalar value on the principal meridian
    '                     of a map projection (standard parallel for Polar Stereographic Projection)
    '                     at which scale is true. Scale is reduced inside and increased outside
    '                     this latitude.
    '   When a Planar metadata file is found to have a Transverse Mercator method, set the
    '   Scale Factor at Central Meridian value along with longitude, latitude and easting/northing values.
    '   1.4.1.4 Local Planar Coordinates from Earth Coordinates
    '     1.4.1.4.21 Scale Factor at the Central Meridian - Scalar, less than or equal
    '                     to 1, that gives the ratio of the length on the projection central
    '                     meridian, to the same distance along the actual central meridian.
    Private Sub setTransMercator()
        ' Shared by Transverse Mercator, Universal Transverse Mercator and both State Plane
        ' datums. Index 23 holds the scale factor, which numCentMerid limits to 0 through 500.
        chkCentMerid.Checked = True
        numCentMerid.Enabled = True
        If sParArray(23) = "" Then
            numCentMerid.Value = 0
        Else
            numCentMerid.Value = Convert.ToDecimal(sParArray(23))
        End If
        'Set the longitude of the central meridian, the latitude of projection origin
        'and the false easting and northing values
        '    1.4.2.2.1 Longitude of central meridian
        '    1.4.2.1.1 Latitude of projection origin
        '    1.4.2.2.6 Plane coordinate, easting at false origin
        '    1.4.2.2.7 Plane coordinate, northing at false origin
        Call setLongCentMerid()
        Call setLatProjOrig()
        Call setEastNorth()
    End Sub
    '
    '    Azimuthal Projections
    
    'Set the Polar Stereographic projection "Latitude of True Scale" values.  This should be set to the Standard
    'Parallel value.  The standard parallel parameter equivalents for the Polar Stereographic projection include
    'the following locations:
    '     "Projection, Plane" item: 1.4.2.1.2 Standard parallel, plane (mandatory if used)
    '     or
    '     "1.4.1.4 Local Planar Coordinates from Earth Coordinates Coordinates"
    '         1.4.1.4.17 Latitude of true scale - Applies to Stereographic and Polar
    '                    Stereographic, which is used to define the latitude at which
    '                    the distortion is zero.
    Private Sub setPolarStereo()
        ' Shared by Polar Stereographic and Universal Polar Stereographic. Index 19 holds the
        ' straight vertical longitude, which numVertLong limits to -180 through 179.99999.
        chkVertLong.Checked = True
        numVertLong.Enabled = True
        If sParArray(19) = "" Then
            numVertLong.Value = 0
        Else
            numVertLong.Value = Convert.ToDecimal(sParArray(19))
        End If
        'Turn ON the polar stereo options
        pnlOblique.Enabled = True
        rdoAzimuth.Checked = False
        rdoAzimuth.Text = "Standard Parallel"
        rdoPoint.Checked = False
        rdoPoint.Text = "Scale Factor at Projection Origin"
        'Overries the setting in the parameter file
        'Either the standard parallel (latitude of true scale) or the scale factor at
        'projection origin is shown, depending on which value is filled in.
        '
        ' Equivalents:
        ' 1.4.2.1.2 Standard parallel, plane
        ' 1.4.1.4.17 Latitude of true scale
        If sParArray(2) = "" And sParArray(20) = "" Then
            'Added to prevent work being reversed
        ElseIf sParArray(2) <> "" Then
            ' When both index 2 and index 20 are filled, the standard parallel wins and index 20
            ' is not shown. When both are empty, neither button is checked, and OK then demands a
            ' choice.
            rdoAzimuth.Checked = True
            Call setStdParallel(1)
        Else
            ' rdoPoint's handler sets numProjOrig to 0 for "Polar Stereographic", so the stored
            ' scale factor is written after the check.
            rdoPoint.Checked = True
            chkProjOrig.Checked = True
            numProjOrig.Enabled = True
            numProjOrig.Value = Convert.ToDecimal(sParArray(20))
        End If
        'set the values for easting and northing.
        'The false easting and false northing is a coordinate pair added to any location to ensure that all
        'coordinate values related to the defined coordinate plane are either zero or positive.
        Call setEastNorth()
    End Sub

    '    Conical Projections
    '
    '
    Private Sub setLambert()
        Call setStdParallel(2)
        Call setLongCentMerid()
        Call setLatProjOrig()
        Call setEastNorth()
    End Sub

    '    Cylindrical Projections
    '
    '
    'Set the value of the central_line for the Oblique Mercator projection.  The central line is the
    'great circle central line of the projection.  It lies halfway between the two oblique lines.
    Private Sub setObliqMercator()
        'Set the value of the Scale Factor at Center Line
        chkCenLine.Checked = True
        ' Used by Oblique Mercator alone and under State Plane. The scale factor at center line
        ' comes from index 12 and loads as 0 when empty.
        numCenLine.Enabled = True
        If sParArray(12) = "" Then
            numCenLine.Value = 0
        Else
            numCenLine.Value = Convert.ToDecimal(sParArray(12))
        End If
        pnlOblique.Enabled = True
        rdoAzimuth.Checked = False
        rdoAzimuth.Text = "Oblique Line Azimuth"
        rdoPoint.Checked = False
        rdoPoint.Text = "Oblique Line Point"
        'Overries the setting in the paraeter file
        If sParArray(13) = "" And sParArray(15) = "" Then
            'Added to prevent work being reversed
        ElseIf sParArray(13) <> "" Then
            ' Index 13 takes precedence over index 15. Checking rdoAzimuth raises its handler,
            ' which sets both azimuth boxes to 0 for "Oblique Mercator", so the stored values are
            ' assigned after this line to survive. Index 14 must hold a number whenever index 13
            ' does, because Convert.ToDecimal raises FormatException on an empty string.
            rdoAzimuth.Checked = True
            chkAzAngle.Checked = True
            numAzAngle.Value = Convert.ToDecimal(sParArray(13))
            numAzAngle.Enabled = True
            chkAzLong.Checked = True
            numAzLong.Value = Convert.ToDecimal(sParArray(14))
            numAzLong.Enabled = True
        Else
            ' Same ordering as above: rdoPoint's handler zeroes the four oblique-line boxes, so
            ' the stored values are assigned after it. Once this branch is reached with index 15
            ' filled, indices 16 to 18 must also hold numbers.
            rdoPoint.Checked = True
            chkObLiLat1.Checked = True
            numObLiLat1.Value = Convert.ToDecimal(sParArray(15))
            numObLiLat1.Enabled = True
            chkObLiLong1.Checked = True
            numObLiLong1.Value = Convert.ToDecimal(sParArray(16))
            numObLiLong1.Enabled = True
            chkObLiLat2.Checked = True
            numObLiLat2.Value = Convert.ToDecimal(sParArray(17))
            numObLiLat2.Enabled = True
            chkObLiLong2.Checked = True
            numObLiLong2.Value = Convert.ToDecimal(sParArray(18))
            numObLiLong2.Enabled = True
        End If
        'Set the Latitude of the Origin of Projection, the latitude of the origin of the x,y coordinate
        'system used to define all of the planar coordinate locations of geographic features within
        'the projected area.  Defined as part of "Latitude, Plane"
        'item: "1.4.2.1.1 - Latitude of projection origin (mandatory if used)"
        Call setLatProjOrig()
        Call setEastNorth()
    End Sub

    Private Sub setPolyconic()
        Call setLongCentMerid()
        Call setLatProjOrig()
        Call setEastNorth()
    End Sub
    '
    '    Miscellaneous Projections
    '
    '
    Private Sub setEquirectangular()
        Call setStdParallel(1)
        Call setLongCentMerid()
        Call setEastNorth()
    End Sub
    Private Sub setAzimuthal()
        Call setLongCentMerid()
        Call setLatProjOrig()
        Call setEastNorth()
    End Sub

    'Provide Mercator and Polar Stereographic form layouts and behavior
    Private Sub rdoAzimuth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAzimuth.CheckedChanged
        ' Runs on both checking and unchecking. Because the two buttons share pnlOblique, picking
        ' one unchecks the other, so a single click raises both handlers: one turns its widgets on
        ' and the other turns its own set off. The key is the projection name from index 1 when
        ' filled, otherwise the system name. Only "Mercator", "Oblique Mercator", "Polar
        ' Stereographic" and "Universal Polar Stereographic" are acted on.
        Dim sTemp As String
        sTemp = sParArray(0)
        If sParArray(1) = "" Then

        Else
            sTemp = sParArray(1)
        End If
        If rdoAzimuth.Checked = True Then
            Select Case sTemp
                Case "Mercator"
                    'Show and activate the standard parallel for this projection
                    Call setStdParallel(1)
                ' Choosing this option zeroes the azimuth boxes, so switching options back and
                ' forth discards what was typed. The standard-parallel cases instead reload index
                ' 2.
                Case "Oblique Mercator"
                    'Show and activate the oblique line azimuth and azimuth angle widgets
                    chkAzAngle.Checked = True
                    numAzAngle.Value = 0
                    numAzAngle.Enabled = True
                    chkAzLong.Checked = True
                    numAzLong.Value = 0
                    numAzLong.Enabled = True
                Case "Polar Stereographic", "Universal Polar Stereographic"
                    Call setStdParallel(1)
            End Select
        Else
            'Deactivate and turn off all Azimuth widgets
            Select Case sTemp
                Case "Mercator"
                    chkStd1.Checked = False
                    numStdP1.Enabled = False
                Case "Oblique Mercator"
                    chkAzAngle.Checked = False
                    numAzAngle.Enabled = False
                    chkAzLong.Checked = False
                    numAzLong.Enabled = False
                Case "Polar Stereographic", "Universal Polar Stereographic"
                    chkStd1.Checked = False
                    numStdP1.Enabled = False
            End Select
        End If
    End Sub
    'Provide Mercator and Polar Stereographic form layouts and behavior
    Private Sub rdoPoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPoint.CheckedChanged
        ' Mirrors rdoAzimuth_CheckedChanged, and checking always resets the shown values to 0.
        ' This is why Load assigns stored values only after checking this button.
        Dim sTemp As String
        sTemp = sParArray(0)
        If sParArray(1) = "" Then

        Else
            sTemp = sParArray(1)
        End If
        If rdoPoint.Checked = True Then
            'Show and activate the projection point widget for this rectangle
            Select Case sTemp
                Case "Mercator"
                    chkEquator.Checked = True
                    numEquator.Enabled = True
                    numEquator.Value = 0
                Case "Oblique Mercator"
                    chkObLiLat1.Checked = True
                    numObLiLat1.Value = 0
                    numObLiLat1.Enabled = True
                    chkObLiLat2.Checked = True
                    numObLiLat2.Value = 0
                    numObLiLat2.Enabled = True
                    chkObLiLong1.Checked = True
                    numObLiLong1.Value = 0
                    numObLiLong1.Enabled = True
                    chkObLiLong2.Checked = True
                    numObLiLong2.Value = 0
                    numObLiLong2.Enabled = True
                Case "Polar Stereographic", "Universal Polar Stereographic"
                    chkProjOrig.Checked = True
                    numProjOrig.Enabled = True
                    numProjOrig.Value = 0
            End Select
        Else
            'Deactivate and turn off all Point widgets
            Select Case sTemp
                Case "Mercator"
                    chkEquator.Checked = False
                    numEquator.Enabled = False
                Case "Oblique Mercator"
                    chkObLiLat1.Checked = False
                    numObLiLat1.Enabled = False
                    chkObLiLat2.Checked = False
                    numObLiLat2.Enabled = False
                    chkObLiLong1.Checked = False
                    numObLiLong1.Enabled = False
                    chkObLiLong2.Checked = False
                    numObLiLong2.Enabled = False
                Case "Polar Stereographic", "Universal Polar Stereographic"
                    chkProjOrig.Checked = False
                    numProjOrig.Enabled = False
            End Select
        End If
    End Sub
    Private Sub btnParams_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParams.Click
        'Bring up the parameter information dialog box
        Dim pbox As New frmPlanarParamsDef
        ' Show is modeless, so the description window stays open beside this dialog. Each click
        ' opens a new instance.
        pbox.Show()
        'stay on planar form
    End Sub

#End Region

#Region "Form variable unload functions"
    'These routines determine what values set in the Numupdowns boxes are selectable (i.e. checked)
    'and transfer those values to the cooresponding element in the parameter array.
    '
    ' Set the standard parallel values - standard parallels are the latitude lines
    ' of a map projection along which the scale and size of the geographic features is
    ' true (i.e. the projection is neither stretched nor compressed). One or two standard
    ' parallels may be identified for certain map projections, while others have a standard
    ' parallel placed by other parameters.  Defined as part of "Parallel, Earth"
    '  item: "1.4.2.1.2 - Standard parallel, plane (mandatory if used)
    '
    Private Sub getStdParallels(ByVal iNum As Integer)
        'Save the first parallel value, if it is selected.
        If chkStd1.Checked = True Then
            ' Values are written only for checked boxes, and btnOK_Click has already blanked the
            ' array, so an unchecked parallel comes back empty. Decimal.ToString uses the current
            ' culture, as Convert.ToDecimal does on load, so values written here read back the
            ' same on one machine.
            sParArray(2) = numStdP1.Value.ToString
        End If
        'Second subcheck, if Standard Parallel 2 has been selected AND the second
        'argument is set to "2", save the second standard parallel value.
        If (iNum = 2) Then
            If (chkStd2.Checked = True) Then
                sParArray(3) = numStdP2.Value.ToString
            End If
        End If
    End Sub
    'Set the Longitude of the Central Meridian, the meridian along the center of the projection.  It is
    'used with several projections as a starting point for parameters and measurements defined as parameters.
    'it is not to be confused with the longitude of origin parameter found in some projections.
    'Defined as part of "Longitude, Plane"
    'item:  "1.4.2.2.1 - Longitude of central meridian (mandatory if used)
    Private Sub getLongCentMerid()
        'Save the Longitude of the center_meridian value
        If chkLongCenMer.Checked = True Then
            sParArray(4) = numLongCenMerid.Value.ToString
        End If
    End Sub
    'Set the Latitude of the Origin of Projection, the latitude of the origin of the x,y coordinate
    'system used to define all of the planar coordinate locations of geographic features within
    'the projected area.  Defined as part of "Latitude, Plane"
    'item: "1.4.2.1.1 - Latitude of projection origin (mandatory if used)"
    Private Sub getLatProjOrig()
        'Save the latitude of the Origin of Projection value
        If chkLatProjOrig.Checked = True Then
            sParArray(5) = numLatProjOrig.Value.ToString
        End If
    End Sub
    'Set the Eastings and Northings False values to avoid negative numbering of the Origin location from
    'which the Map Grid coordinates (i.e. meter values) are reckoned.  This removes any negative coordinate
    'references from "Coordinate System" item:  "1.4.1.2 - Grid Coordinate System - 509 - Empty"
    'Usually added to the Longitude of Origin and some other projection parameter location to avoid
    'negative coordinate values (referenced from the plane origin).  Needed in the Easting and Northing
    '"Coordinate Definition Item values found in the Spatial Reference Information.
    'This false easting and false northing is a coordinate pair added to any location to ensure that all
    'coordinate values related to the defined coordinate plane are either zero or positive which is of
    'benefit to those processing systems that accept only such coordinates.
    Private Sub getEastNorth()
        'Save the Easting and Northing values
        'The false easting and false northing is a coordinate pair added to any location to ensure that all
        'coordinate values related to the defined coordinate plane are either zero or positive.
        'These definitions could be placed under
        '"Grid_Coordinate_System" item: "1.4.1.2 - Grid Coordinate_ System - 509 - Empty" category
        'This seems to be an EPSG definition and has been placed
        'instead in the Planar Parameters under "Grid_Coordinate System"
        If chkEasting.Checked = True Then
            sParArray(6) = numEasting.Value.ToString
        End If
        If chkNorthing.Checked = True Then
            sParArray(7) = numNorthing.Value.ToString
        End If
    End Sub
    'Set the height of the Persepective Point Above the Surface parameter.  It is the height above the
    'earth surface for the view source location of the View point projection. The Standard value
    'for this is one datum.  Note that the maximum value is arbitrary and could be a problem for
    'users who are looking from very high altitudes.
    '"Earth Coordinates" item"  "1.4.1.4 Local Planar System from Earth Coordinates"
    'Defined in 1.4.1.4.5 - Perspective Point Height above Surface (9)
    Private Sub getPersPoint()
        'Save the value for the Persepective point above surface
        If chkPerspective.Checked = True Then
            sParArray(9) = numPerspective.Value.ToString
        End If
    End Sub
    'Set the Latitude and Longitude of the Center Point of the projection. Needed for View point projection.
    'Defined as part of "Longitude, Plane" and "Latitude, Plane"
    'item: "1.4.2.2.4 Point projection center longitude"
    'item: "1.4.2.1.6 Point projection center latitude"
    Private Sub getProjCenter(ByVal iNum As Integer)
        ' Only the longitude is required for a sphere otherwise both longitude and latitude
        'are required for an ellipsoid. Have the longitude and latitude boxes turned on
        'here and the user decide which to save.
        'Save the Longitude value, if the longitude checkbox has been selected
        If chkLProjCen.Checked = True Then
            sParArray(10) = numLongPCen.Value.ToString
        End If
        'Save the Latitude value, if second argument is set to 2 and the latitude checkbox has been selected
        If iNum = 2 Then
            numLatPCen.Enabled = True
            If chkLatPCen.Checked = True Then
                sParArray(11) = numLatPCen.Value.ToString
            End If
        End If
    End Sub

    '
    '  Cylindrical Projections
    '
    'Set the Transverse Mercator method "Scale Factor at the Central Meridian" value.
    'The "Scale Factor at Projection Origin" parameter is a synonym for this and can be
    'found in the following locations"
    '"Projection, Plane" item: "1.4.2.2.3 Scale factor at central meridian (mandatory if used)"
    '"other Projections"
    '    "Polar Stereographic"
    '       "1.4.1.4.19 Scale factor at projection origin - Scalar value on the principal meridian
    '                     of a map projection at which scale is true. Scale is reduced inside
    '                     and increased outside this latitude. ( about the principal scale).
    '
    '   When a Planar metadata file is found to have a Transverse Mercator method, save the
    '   Scale Factor at Central Meridian value along with the longitude, latitude and
    '   easting/northing values.
    '   1.4.1.4 Local Planar Coordinates from Earth Coordinates
    '     1.4.1.4.21 Scale Factor at the Central Meridian - Scalar, less than or equal
    '                     to 1, that gives the ratio of the length on the projection central
    '                     meridian, to the same distance along the actual central meridian.
    Private Sub getTransMercator()
        'Save the Scale Factor at the Central Meridian value
        If chkCentMerid.Checked = True Then
            sParArray(23) = numCentMerid.Value.ToString
        End If
        ' set the longitude, latitude and easting and northing values
        Call getLongCentMerid()
        Call getLatProjOrig()
        Call getEastNorth()
    End Sub
    '
    '    Azimuthal and Conical Projections
    '
    'Set the Polar Stereographic projection "Latitude of True Scale" values.  This should be set to the Standard
    'Parallel value.  The standard parallel parameter equivalents for the Polar Stereographic projection include
    'the following locations:
    '     "Projection, Plane" item: 1.4.2.1.2 Standard parallel, plane (mandatory if used)
    '     or
    '     "1.4.1.4 Local Planar Coordinates from Earth Coordinates Coordinates"
    '         1.4.1.4.17 Latitude of true scale - Applies to Stereographic and Polar
    '                    Stereographic, which is used to define the latitude at which
    '                    the distortion is zero.
    Private Sub getPolarStereo(ByRef bReady As Boolean)
        'Let sMessage represent any informational message failures that need to be displayed during
        'the validation phase
        Dim sMessage As String
        ' bReady is only ever set to False here, so the caller must set it to True first. When
        ' neither option is chosen, the vertical longitude has already been written. The message
        ' is then shown, the dialog stays open, and easting and northing are skipped.
        sMessage = "" 'initialize

        'Save the Straight Vertical Longitude from Pole value

        If chkVertLong.Checked = True Then
            sParArray(19) = numVertLong.Value.ToString
        End If
        'Use the first argument (rdoAzimuth) to 
        'set the standard parallel value. The standard parallel parameter equivalents for the Polar
        'Stereographic projection include the following locations:
        '     "Projection, Plane" item: 1.4.2.1.2 Standard parallel, plane (mandatory if used)
        '     or "1.4.1.4 Local Planar Coordinates from Earth Coordinates Coordinates"
        '         1.4.1.4.17 Latitude of true scale - Applies to Stereographic and Polar
        '                    Stereographic, which is used to define the latitude at which
        '                    the distortion is zero.
        '
        'or use the second argument (rdoPoint) to set the scale factor at projection origin.
        'If no option is selected, then present a corresponding message and halt further
        'validation and exit the calling procedure.
        If rdoAzimuth.Checked = True Then
            Call getStdParallels(1)
        ElseIf rdoPoint.Checked = True Then
            If chkProjOrig.Checked = True Then
                sParArray(20) = numProjOrig.Value.ToString
            End If
        Else
            sMessage = "Need to select Standard Parallel or Scale Factor at Projection Origin"
            System.Windows.Forms.MessageBox.Show(sMessage, "Parameter selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bReady = False
            Exit Sub
        End If
        'set the values for easting and northing.
        'The false easting and false northing is a coordinate pair added to any location to ensure that all
        'coordinate values related to the defined coordinate plane are either zero or positive.
        Call getEastNorth()
    End Sub
    ''' <summary>
    ''' Also the save path for Lambert Conformal Conic under State Plane. It saves two parallels,
    ''' the central meridian, the origin latitude, and easting and northing.
    ''' </summary>
    Private Sub getLambert() 'a.k.a. Tangential Lambert Conformal Conic
        Call getStdParallels(2)
        Call getLongCentMerid()
        Call getLatProjOrig()
        Call getEastNorth()
    End Sub
    '
    '    Cylindrical Projections
    '
    'Save the value for the Scale Factor at Central Line 
    '    1.4.1.4 Local Planar Coordinates from Earth Coordinates
    '        1.4.1.4.2 Azimuth Angle
    '        1.4.1.4.15 Longitude of Measure Point
    Private Sub getObliqMercator(ByRef bready As Boolean)
        'Save the value for the Scale Factor at Central Line

        Dim sMessage As String
        ' Same contract as getPolarStereo: the caller presets bready to True, and this routine
        ' clears it only when neither oblique-line option is chosen. By then the center-line
        ' factor may already be stored.
        sMessage = ""

        If chkCenLine.Checked = True Then
            sParArray(12) = numCenLine.Value.ToString
        End If
        'The "Oblique Line Azimuth" or the "Oblique Line Point"
        'must be selected and its values saved.
        If rdoAzimuth.Checked = True Then
            If chkAzAngle.Checked = True Then
                sParArray(13) = numAzAngle.Value.ToString
            End If
            If chkAzLong.Checked = True Then
                sParArray(14) = numAzLong.Value.ToString
            End If
        ElseIf rdoPoint.Checked = True Then
            If chkObLiLat1.Checked = True Then
                sParArray(15) = numObLiLat1.Value.ToString
            End If
            If chkObLiLong1.Checked = True Then
                sParArray(16) = numObLiLong1.Value.ToString
            End If
            If chkObLiLat2.Checked = True Then
                sParArray(17) = numObLiLat2.Value.ToString
            End If
            If chkObLiLong2.Checked = True Then
                sParArray(18) = numObLiLong2.Value.ToString
            End If
        Else
            'No valid selection was made, select valid oblique line azimuth/point option and resubmit
            sMessage = "Need to select Oblique Line Azimuth or Oblique Line Point"
            System.Windows.Forms.MessageBox.Show(sMessage, "Parameter selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bready = False
            Exit Sub
        End If
        Call getLatProjOrig()
        Call getEastNorth()
    End Sub
    Private Sub getPolyconic()
        'The polyconic projection is defined by the longitude of the central meridian,
        'the latitude of the projection origin, and the false easting and northing
        Call getLongCentMerid()
        Call getLatProjOrig()
        Call getEastNorth()
    End Sub
    '
    '    Miscellaneous Projections
    '    
    '
    Private Sub getEquirectangular()
        'These map projections are as follows:
        '    1.4.1.4.10 Equirectangular - one of the simplest map projections.
        '                It keeps the scale consistent by using the standard parallel.
        '                It is also known as Simple Cylindrical or the Plate Carree.
        '
        'A useful explanation of mapping for the equirectangleular projection is found at
        'http://mathworld.wolfram.com/EquirectangularProjection.html

        'Each projection requires a single standard parallel specification as the value
        'is used to minimize the distortion associated with the particular projection.
        Call getStdParallels(1)
        'Each projection requires the specification of the Central Meridian longitude
        'as it helps to reduce the distortion located on the two sides of the grid
        Call getLongCentMerid()
        Call getEastNorth()
    End Sub

    '
    '    Other Projections
    '
    '
    Private Sub getAzimuthal()
        'This relates to the following projections:
        '    1.4.1.4.9 Azimuthal Equidistant - Used in mapping regions of large east-west
        '                        extent close to the projection center.

        'The map projection requires the specification of the Central Meridian
        'longitude as it helps to reduce the distortion located on the two sides of the grid
        Call getLongCentMerid()
        'The projection requires the Latitude of Projection Origin 
        Call getLatProjOrig()
        'The projection needs the Eastings and Northings false values added
        'to avoid negative numbering of the Projection Origin location.
        Call getEastNorth()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Working String variables
        Dim sPlan As String
        Dim sProj As String
        Dim sTemp As String
        Dim sMessage As String
        'Readyflag
        Dim bIsReady As Boolean
        'Working Int variables
        Dim iLen As Integer
        Dim iCount As Integer
        Dim iBound As Integer

        'Total Reset of values, always move values
        'Now based on the planar system and projection
        'identified, set the form's value (if applicable) to the parameter array.
        sPlan = sParArray(0)
        sProj = sParArray(1)
        sMessage = ""
        bIsReady = True
        iLen = 0
        iCount = 0
        iBound = sParArray.GetUpperBound(0)
        'Clear all the array elements from 2 to the upper bound
        For iCount = 2 To iBound
            sParArray(iCount) = ""
        Next iCount
        'Now fill in the array.
        '****First go thorugh all projections**********
        Select Case sPlan
                '
                '   Conical Group
                '
            Case "Albers Conical Equal Area"
                Call getStdParallels(2)
                Call getLongCentMerid()
                Call getLatProjOrig()
                Call getEastNorth()
            Case "Azimuthal Equidistant"
                Call getLongCentMerid()
                Call getLatProjOrig()
                Call getEastNorth()
            Case "Equidistant Conic"
                Call getStdParallels(2)
                Call getLongCentMerid()
                Call getLatProjOrig()
                Call getEastNorth()
            Case "Equirectangular"
                Call getEquirectangular()
            Case "General Vertical Near-sided Projection"
                Call getPersPoint()
                Call getProjCenter(2)
                Call getEastNorth()
                'Azimuthal and Conical Projections
            Case "Gnomonic"
                Call getProjCenter(2)
                Call getEastNorth()
            Case "Lambert Azimuthal Equal Area"
                Call getProjCenter(2)
                Call getEastNorth()
            Case "Lambert Conformal Conic"
                Call getLambert()
                'Cylindrical Projections
            Case "Mercator"
                ' The checked button decides whether index 2 or index 8 is written. With both
                ' unchecked, the message is shown and the routine returns without closing, so
                ' bUpdate stays False.
                If rdoAzimuth.Checked = True Then
                    Call getStdParallels(1)
                ElseIf rdoPoint.Checked = True Then
                    If chkEquator.Checked = True Then
                        sParArray(8) = numEquator.Value.ToString
                    End If
                Else
                    sMessage = "Need to select Standard Parallel or Scale Factor at Equator"
                    System.Windows.Forms.MessageBox.Show(sMessage, "Parameter selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Call getLongCentMerid()
                Call getEastNorth()
            Case "Modified Stereographic for Alaska"
                Call getEastNorth()
            Case "Miller Cylindrical"
                Call getLongCentMerid()
                Call getEastNorth()
            Case "Oblique Mercator"
                ' Preset to True because getObliqMercator only clears the flag. Exit Sub keeps the
                ' dialog open so the user can pick an option.
                bIsReady = True
                Call getObliqMercator(bIsReady)
                If bIsReady = False Then
                    Exit Sub
                End If
            Case "Orthographic"
                Call getProjCenter(2)
                Call getEastNorth()
            Case "Polar Stereographic"
                bIsReady = True
                Call getPolarStereo(bIsReady)
                If bIsReady = False Then
                    Exit Sub
                End If
            Case "Polyconic"
                Call getPolyconic()
            Case "Robinson"
                Call getProjCenter(1)
                Call getEastNorth()
            Case "Sinusoidal"
                Call getLongCentMerid()
                Call getEastNorth()
            Case "Space Oblique Mercator"
                'These projections were determined more by the orbiting satellite.
                'It is used for images taken from satellites (e.g. LANDSAT, SPOT)
                'The projection is similar to the Transverse Mercator, but is conformal.
                If chkLandsat.Checked = True Then
                    sParArray(21) = numLandsat.Value.ToString
                End If
                If chkPath.Checked = True Then
                    sParArray(22) = numPath.Value.ToString
                End If
                Call getEastNorth()
                'Azimuthal and Conical Projections
            Case "Stereographic"
                Call getProjCenter(2)
                Call getEastNorth()
            Case "Transverse Mercator"
                Call getTransMercator()
            Case "van der Grinten"
                Call getLongCentMerid()
                Call getEastNorth()
            Case "Universal Transverse Mercator"
                If chkUTM.Checked = True Then
                    sParArray(24) = numUTM.Value.ToString
                End If
                Call getTransMercator()
            Case "Universal Polar Stereographic"
                ' SelectedItem is Nothing whenever no zone is picked, as load leaves it for an
                ' empty or unknown entry. AndAlso keeps ToString from being called on Nothing, and
                ' with no selection index 25 stays empty.
                If chkUPS.Checked = True AndAlso cboxUPS.SelectedItem IsNot Nothing Then
                    sParArray(25) = cboxUPS.SelectedItem.ToString
                End If
                bIsReady = True
                Call getPolarStereo(bIsReady)
                If bIsReady = False Then
                    Exit Sub
                End If
            Case "State Plane Coordinate System 1927", "State Plane Coordinate System 1983"
                If chkSPCS.Checked = True Then
                    'Need to make sure numbers 1-999 make it into a 4-digit string.
                    '    (1.4.7) SPCS_Zone_Identifier: numbers 1-99 must be prepended with zeroes.
                    ' Thus, the SPCS zone must be string type
                    sPlan = numSPCS.Value.ToString
                    iLen = sPlan.Length
                    'If the length of string is < 4, it must be prepended with zeroes.
                    For iCount = iLen To 4
                        If sPlan.Length < 4 Then
                            sPlan = "0" & sPlan
                        End If
                    Next
                    sParArray(26) = sPlan
                End If
                'Since State Planar Coordinate System varies by the projection, save
                'the parameters of the base planar projection.
                Select Case sProj
                    Case "Lambert Conformal Conic"
                        Call getLambert()
                    Case "Transverse Mercator"
                        Call getTransMercator()
                    Case "Oblique Mercator"
                        bIsReady = True
                        Call getObliqMercator(bIsReady)
                        If bIsReady = False Then
                            Exit Sub
                        End If
                    Case "Polyconic"
                        Call getPolyconic()
                End Select
            Case "ARC Coordinate System"
                If chkARC.Checked = True Then
                    sParArray(27) = numARC.Value.ToString
                End If
                Select Case sProj
                    Case "Equirectangular"
                        Call getEquirectangular()
                    Case "Azimuthal Equidistant"
                        Call getAzimuthal()
                End Select
            Case "other grid system"
                'Save the description of the "other" grid system
                sParArray(28) = txtOther.Text
            Case Else
                'if some unique input was made for the planar system then
                'fill the corresponding parameter array element with the planar system text.
                sParArray(28) = txtOther.Text
        End Select
        ' Set only after every branch has saved its values. Every failure path above returns
        ' before this line.
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'When user select cancel button, set a value to determine the root form handler
        'what to do.
        bUpdate = False
        ' sParArray is left untouched on this path because only btnOK_Click writes to it.
        Me.Close()
    End Sub

#End Region

End Class
