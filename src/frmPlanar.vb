Imports MetaDoc.PlanarClass

''' <summary>
''' Dialog state lives in Shared fields, so every instance reads and writes the same values, and
''' Load reloads them from oPlanar each time the form opens. Parameters travel as strings in
''' sPvalues: entry 0 is the projection or grid system name and entry 1 the grid projection.
''' </summary>
Public Class frmPlanar

    ' **************************************************************************************
    ' Planar Coordinate Information Form
    ' Input from user information about the planar coordinates
    '
    ' Idea of a tab control and tab pages from:
    'http://www.codeproject.com/dotnet/Tabbed_Dialog_in_VBNET.asp
    ' July 2006
    '
    ' In this form to edit the planar information, a PlanarClass 
    ' cType is given to be modified. When saved, the data is stored in DoMLite as a
    ' SpatialPlanar.
    ' ************************************************************************************

    ' static variables used between forms in this program
    Public Shared bUpdate As Boolean
    ''' <summary>
    ''' Each constructor replaces this, and getPlanar returns it after OK.
    ''' </summary>
    Public Shared oPlanar As New PlanarClass
    Private Shared bMapProj, bGridSys, bLocalP, bCoord, bBearing As Boolean
    Private Shared sEncode As String = ""
    ''' <summary>
    ''' Holds indices 0 to 29, so with nParams above 30 the parameter loops in Load, btnMap_Click,
    ''' btnGrid_Click and btnOK_Click throw IndexOutOfRangeException.
    ''' </summary>
    Private Shared sPvalues(29) As String
    ' bMapChange determines if changes have been made to the map or grid parameters
    ' after clicking the edit button of parameters
    Private Shared bMapChange As Boolean = False
    Private Shared bGridChange As Boolean = False
    ''' <summary>
    ''' While True, the radio and list handlers skip clearing parameters and setting change flags,
    ''' so filling controls from stored values is not taken as a user edit.
    ''' </summary>
    Private Shared bLoad As Boolean = False

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        oPlanar = New PlanarClass()
    End Sub
    ''' <summary>
    ''' indexPlanar must be a valid position in frmTabHorizontalCoordinate.cPlanar (1-based).
    ''' </summary>
    Public Sub New(ByVal indexPlanar As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        oPlanar = New PlanarClass()
        ' use planar information in main form
        oPlanar = CType(frmTabHorizontalCoordinate.cPlanar(indexPlanar), PlanarClass)

    End Sub

    Public Sub New(ByVal inPlanar As PlanarClass)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        oPlanar = New PlanarClass()
        ' use planar class in argument
        oPlanar = inPlanar

    End Sub

    ''' <summary>
    ''' A stored string that is empty leaves its control unselected. One missing from a fixed list
    ''' is reported and reset, except map projections and planar units, which are added to their
    ''' lists.
    ''' </summary>
    Private Sub frmPlanar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set values from oPlanar class
        ' this has 4 parameters 
        ' 1. string MapProj
        ' 2. string GridSys
        ' 3. string LocalPlanar
        ' 4. string Encoding
        '
        bLoad = True
        ' Closing without a successful OK therefore reports no change to the caller.
        bUpdate = False
        ' A projection or grid picked in an earlier, cancelled session is not pending here.
        bMapChange = False
        bGridChange = False
        ' assign values from original Planar class variables oPlanar
        bMapProj = oPlanar.MapProj
        bGridSys = oPlanar.GridSys
        bLocalP = oPlanar.LocalPlanar
        bCoord = oPlanar.CoorRep
        bBearing = oPlanar.BearingRep
        sEncode = oPlanar.Encoding
        Dim nPar As Integer = oPlanar.nParams - 1
        Dim i As Integer = 0

        ' get parameters
        For i = 0 To nPar
            sPvalues(i) = oPlanar.getParam(i)
        Next i
        rdoMap.Checked = False
        rdoGrid.Checked = False
        rdoLocal.Checked = False
        pnlMap.Enabled = False
        pnlGrid.Enabled = False
        pnlLocal.Enabled = False
        Dim s As String = ""
        Dim iRet As Integer = -1

        ' Setting cboxMap.SelectedIndex below raises cboxMap_SelectedIndexChanged, which writes
        ' the name into sPvalues(0); bLoad keeps bMapChange False.
        If bMapProj Then
            rdoMap.Checked = True
            pnlMap.Enabled = True
            s = sPvalues(0)
            ' FindStringExact ignores case, so a stored name that differs only in case still
            ' selects the list item.
            iRet = cboxMap.FindStringExact(s)
            If iRet = -1 Then
                If s = "" Then
                    ' this should not happen 
                    GoTo checkEncode
                Else
                    ' try to add this item to list
                    cboxMap.Items.Add(s)
                    ' Names entered through btnAddMap are not in the designer list, so a stored
                    ' one is appended instead of being rejected.
                    cboxMap.SelectedIndex = cboxMap.Items.Count - 1
                End If
            Else
                cboxMap.SelectedIndex = iRet
            End If
        ElseIf bGridSys Then
            rdoGrid.Checked = True
            pnlGrid.Enabled = True
            ' need to set the class cPlanar
            ' do parameter[0] first
            s = sPvalues(0)
            iRet = cboxGrid.FindStringExact(s)
            If iRet = -1 Then
                If s = "" Then
                    GoTo checkProjection
                Else
                    ' Index Count - 1 is "other grid system" only while it stays last in the
                    ' designer item list.
                    s = "Grid System: " & s & " not found." & Chr(13) & Chr(10) & "'other grid system' selected by default"
                    MessageBox.Show(s, "Grid system error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' this should be the last item
                    cboxGrid.SelectedIndex = cboxGrid.Items.Count - 1
                End If
            Else
                ' Selecting the grid system fills lboxGrid through cboxGrid_SelectedIndexChanged,
                ' so the projection lookup at checkProjection has to come after this.
                cboxGrid.SelectedIndex = iRet
            End If
checkProjection:
            s = sPvalues(1)
            iRet = lboxGrid.FindStringExact(s)
            If iRet = -1 Then
                If s = "" Then
                    GoTo checkEncode
                Else
                    s = "Grid Projection: " & s & " not found." & Chr(13) & Chr(10) & "Reset to no choice."
                    MessageBox.Show(s, "Grid projection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lboxGrid.SelectedIndex = -1
                End If
            Else
                lboxGrid.SelectedIndex = iRet
            End If
        ElseIf bLocalP Then
            rdoLocal.Checked = True
            pnlLocal.Enabled = True
            txtLocalDesc.Text = oPlanar.LocalDesc
            txtGeoRef.Text = oPlanar.LocalGeoRef
        End If
        ' choose Encode method
        ' get stored value
checkEncode:
        Dim iChoice As Integer = 0
        s = oPlanar.Encoding
        ' Selecting an encoding raises cboxEncode_SelectedIndexChanged, which sets bCoord and
        ' bBearing from the list position and replaces the values read from CoorRep and
        ' BearingRep.
        iChoice = cboxEncode.FindStringExact(s)
        If iChoice = -1 Then
            If s = "" Then
                GoTo checkUnits
            Else
                s = "Encoding Method: " & s & " not found." & Chr(13) & Chr(10) & "Reset to no choice."
                MessageBox.Show(s, "Encoding Method error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboxEncode.SelectedIndex = -1
            End If
        Else
            cboxEncode.SelectedIndex = iChoice
        End If
checkUnits:
        ' units in planar coordinates would use text so different method 
        ' than for encoding method
        s = oPlanar.PlanarUnits
        ' cboxPlanUnits is not a DropDownList and the user may type any unit, so an unknown stored
        ' unit is added to the list rather than reported.
        iRet = cboxPlanUnits.FindStringExact(s)
        If iRet = -1 Then
            If s = "" Then
                GoTo endLoad
            Else
                ' add units to list
                cboxPlanUnits.Items.Add(s)
                cboxPlanUnits.SelectedIndex = cboxPlanUnits.Items.Count - 1
            End If
        Else
            cboxPlanUnits.SelectedIndex = iRet
        End If
endLoad:
        ' For the coordinate representation and distance and bearing representation

        ' Edit the text boxes for coordinate representation
        ' if coordinate resolutions, value of bCoord should be True
        ' if distance and bearing values, value of bBearing should be true
        pnlCoord.Enabled = False
        pnlBearing.Enabled = False
        ' If both flags are True, only the coordinate panel is enabled.
        If bCoord Then
            pnlCoord.Enabled = True
            ' NumericUpDown throws ArgumentOutOfRangeException for values outside its 0 to 100000
            ' range.
            numXRes.Value = oPlanar.Abscissa
            numYRes.Value = oPlanar.Ordinate
        ElseIf bBearing Then
            pnlBearing.Enabled = True
            numDistRes.Value = oPlanar.DistanceRes
            numBearRes.Value = oPlanar.BearingRes
            s = oPlanar.BearingUnits
            iChoice = cboxBearUnits.FindStringExact(s)
            If iChoice = -1 Then
                If s = "" Then
                    GoTo checkDirection
                Else
                    s = "Bearing Units: " & s & " not found." & Chr(13) & Chr(10) & "Reset to no choice."
                    MessageBox.Show(s, "Bearing Units error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboxBearUnits.SelectedIndex = -1
                End If
            Else
                cboxBearUnits.SelectedIndex = iChoice
            End If
checkDirection:
            s = oPlanar.BearingDir
            iChoice = cboxBearDir.FindStringExact(s)

            If iChoice = -1 Then
                If s = "" Then
                    GoTo checkMerid
                Else
                    s = "Reference Direction: " & s & " not found." & Chr(13) & Chr(10) & "Reset to no choice."
                    MessageBox.Show(s, "Bearing Reference Direction error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboxBearDir.SelectedIndex = -1
                End If
            Else
                cboxBearDir.SelectedIndex = iChoice
            End If
checkMerid:
            s = oPlanar.BearingMerid
            iChoice = cboxMerid.FindStringExact(s)

            If iChoice = -1 Then
                If s = "" Then
                    GoTo endRoutine
                Else
                    s = "Reference Meridian: " & s & " not found." & Chr(13) & Chr(10) & "Reset to no choice."
                    MessageBox.Show(s, "Bearing Reference Meridian error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboxMerid.SelectedIndex = -1
                End If
            Else
                cboxMerid.SelectedIndex = iChoice
            End If
        End If
endRoutine:
        bLoad = False
    End Sub
#Region " RadioButton Choices "
    Private Sub rdoMap_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoMap.CheckedChanged
        ' Skipped during Load so stored parameters are not wiped when the radio is set.
        If bLoad Then Return

        If rdoMap.Checked Then
            pnlMap.Enabled = True
            ' Switching system discards the other system's parameters, which do not apply to this
            ' one.
            bMapProj = True
            ' make sure that these values are null 
            sPvalues(0) = ""
            sPvalues(1) = ""
        Else
            pnlMap.Enabled = False
            bMapProj = False
        End If
    End Sub

    Private Sub rdoGrid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoGrid.CheckedChanged
        If bLoad Then Return

        If rdoGrid.Checked Then
            pnlGrid.Enabled = True
            ' As with rdoMap, choosing Grid starts the parameters over.
            bGridSys = True
            ' make sure that these values are null 
            sPvalues(0) = ""
            sPvalues(1) = ""
        Else
            pnlGrid.Enabled = False
            bGridSys = False
        End If
    End Sub

    Private Sub rdoLocal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoLocal.CheckedChanged
        ' No bLoad guard is needed here: this handler only mirrors the check state and clears no
        ' parameters.
        If rdoLocal.Checked Then
            pnlLocal.Enabled = True
            bLocalP = True
        Else
            pnlLocal.Enabled = False
            bLocalP = False
        End If
    End Sub
#End Region

#Region " Support for Coordinate System Tab"
    Private Sub cboxMap_SelectedIndexChanged(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles cboxMap.SelectedIndexChanged
        Dim sChoice As String = cboxMap.Text

        sPvalues(0) = sChoice
        'if selecting a new map projection
        ' since projections have different parameters,
        ' we should just wipe out old values and start over
        sPvalues(1) = ""
        ' bMapChange blocks OK until the parameters dialog is saved from btnMap_Click.
        If Not bLoad Then
            bMapChange = True
        End If
    End Sub

    Private Sub btnAddMap_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnAddMap.Click
        Dim sChoice As String = ""
        Dim iTmp As Integer = -1
        Dim oAdd As New frmPlanarAddMap
        oAdd.ShowDialog()
        ' Only a confirmed add changes the list; cancelling leaves the current selection.
        If frmPlanarAddMap.bUpdate Then
            ' get the new projection
            sChoice = frmPlanarAddMap.sNewName
            ' First check to see if option already exists
            iTmp = cboxMap.FindStringExact(sChoice)
            ' An existing name is selected instead of being added twice.
            If iTmp = -1 Then
                ' insert new option 
                cboxMap.Items.Add(sChoice)
                cboxMap.SelectedIndex = cboxMap.Items.Count - 1
            Else
                ' select current item
                cboxMap.SelectedIndex = iTmp
            End If
        Else
            ' do nothing
            Return
        End If
    End Sub

    Private Sub btnMap_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles btnMap.Click


        ' sPvalues(0) is cleared when rdoMap is checked, while cboxMap can still show an earlier
        ' choice. Reselecting the same item raises no event, so the displayed text is used
        ' instead.
        Dim sChoice As String = sPvalues(0)
        If sChoice = "" Then
            sChoice = cboxMap.Text
            If sChoice = "" Then
                ' there is an error
                sChoice = "Please specify a map projection."
                MessageBox.Show(sChoice, "Error in selecting parameters to enter", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                sPvalues(0) = sChoice
            End If

        End If
        Dim s As String = ""
        Dim nParam As Integer = oPlanar.nParams
        Dim i As Integer = 0
        ' we will send the array sPValues
        Dim obj As New frmPlanarParams(CType(sPvalues.Clone(), String()))
        obj.ShowDialog()
        ' Only the first nParams entries are copied back. Clearing bMapChange lets OK pass the
        ' parameter check.
        If frmPlanarParams.bUpdate Then
            ' make the change 
            For i = 0 To (nParam - 1)
                sPvalues(i) = frmPlanarParams.sParArray(i)
            Next i
            bMapChange = False
        End If
    End Sub


#End Region

#Region " Support for Grid System Tab"
    Private Sub cboxGrid_SelectedIndexChanged(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles cboxGrid.SelectedIndexChanged
        ' new projections are set up
        Dim sChoice As String = cboxGrid.Text
        ' set the value for the parameter
        sPvalues(0) = sChoice
        ' The list is rebuilt on every grid change, so a projection picked for the previous system
        ' is dropped.
        lboxGrid.Items.Clear()
        Select Case sChoice
            Case Is = "Universal Transverse Mercator"
                lboxGrid.Items.Add("Transverse Mercator")
                lboxGrid.SelectedIndex = 0
            Case Is = "Universal Polar Stereographic"
                lboxGrid.Items.Add("Polar Stereographic")
                lboxGrid.SelectedIndex = 0
            Case Is = "State Plane Coordinate System 1927", "State Plane Coordinate System 1983"
                lboxGrid.Items.Add("Lambert Conformal Conic")
                lboxGrid.Items.Add("Transverse Mercator")
                lboxGrid.Items.Add("Oblique Mercator")
                lboxGrid.Items.Add("Polyconic")
                ' user MUST select one 
                lboxGrid.SelectedIndex = -1
            Case Is = "ARC Coordinate System"
                lboxGrid.Items.Add("Equirectangular")
                lboxGrid.Items.Add("Azimuthal Equidistant")
                ' user MUST select one
                lboxGrid.SelectedIndex = -1
        End Select
        ' bGridChange blocks OK until btnGrid_Click saves parameters for the new grid system.
        If Not bLoad Then
            bGridChange = True
        End If
    End Sub
    ' this is a helper function to make sure that the parameters are updated to
    ' reflect if cboxGrid.Selected index changes
    Private Sub lboxGrid_SelectedIndexChanged(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles lboxGrid.SelectedIndexChanged

        ' User has selected a value that will lead not it this place

        sPvalues(1) = lboxGrid.Text
        ' If bGridSys = True then there is a parameter change
        ' that requires the parameter to be updated again
        If Not bLoad Then
            bGridChange = True
        End If
    End Sub
    Private Sub btnGrid_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnGrid.Click
        Dim sChoice As String = sPvalues(0)

        If sChoice = "" Then
            sChoice = cboxGrid.Text
            sPvalues(0) = sChoice
        End If
        If sChoice = "" Then
            sChoice = "Please specify a grid system."
            MessageBox.Show(sChoice, "Error in selecting parameters to enter", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            ' "other grid system" gets no projection list in cboxGrid_SelectedIndexChanged, so
            ' there is nothing to require.
            If sChoice = "other grid system" Then
                ' don't put anything here
                sPvalues(1) = ""
            Else
                If lboxGrid.SelectedIndex = -1 Then
                    sChoice = "Please specify a grid projection."
                    MessageBox.Show(sChoice, "Error in selecting parameters to enter", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                Else
                    sPvalues(1) = CType(lboxGrid.SelectedItem, String)
                End If
            End If
        End If
        ' get the parameter list
        Dim nParam As Integer = oPlanar.nParams
        Dim i As Integer = 0
        Dim obj As New frmPlanarParams(CType(sPvalues.Clone(), String()))
        obj.ShowDialog()
        If frmPlanarParams.bUpdate Then
            ' make the change 

            For i = 0 To (nParam - 1)
                sPvalues(i) = frmPlanarParams.sParArray(i)
            Next i
            ' Clearing bGridChange lets OK pass the grid parameter check.
            bGridChange = False
        End If
    End Sub
#End Region

#Region " Support for Planar Coordinate Encoding Method "

    Private Sub cboxEncode_SelectedIndexChanged(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles cboxEncode.SelectedIndexChanged

        ' Cases rely on designer order: 0 "coordinate pair", 1 "distance and bearing", 2 "row and
        ' column". Index -1 matches no case and leaves the flags unchanged.
        Dim iChoice As Integer = cboxEncode.SelectedIndex
        sEncode = cboxEncode.Text
        Select Case iChoice
            'for coordinate pair, element 0
            'for row and column, element 2
            Case 0, 2
                pnlCoord.Enabled = True
                bCoord = True
                pnlBearing.Enabled = False
                bBearing = False
            Case 1 ' for distance and bearing 
                pnlBearing.Enabled = True
                bBearing = True
                pnlCoord.Enabled = False
                bCoord = False
        End Select
    End Sub
#End Region

#Region "OK Cancel Buttons"
    Private Sub btnOK_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles btnOK.Click

        ' the OK button is clicked on this form (the map or grid projection)
        ' first check to see if everything is entered correctly
        Dim bReady As Boolean = True
        checkComplete(bReady)

        ' if bReady is false then one of the entries was not correctly entered
        If Not bReady Then
            Exit Sub
        End If


        ' set parameters, then erase the values
        ' need to reset values since class was previously created
        oPlanar.MapProj = bMapProj ' True means that this form is map projection
        oPlanar.GridSys = bGridSys  ' also if false here, must be true for other form MapProj 
        oPlanar.LocalPlanar = bLocalP
        oPlanar.CoorRep = bCoord
        oPlanar.BearingRep = bBearing


        Dim nPar As Integer = oPlanar.nParams - 1
        Dim i As Integer = 0
        ' only update parameter names if map or grid projection

        If bMapProj Or bGridSys Then
            ' Map and grid systems write parameters only; LocalDesc and LocalGeoRef keep their
            ' previous values.
            For i = 0 To nPar
                oPlanar.setParam(i, sPvalues(i))
            Next i
        Else ' entering local planar information and not MapProjection or Grid Systems
            ' Local planar writes its texts only; stored parameters keep their previous values.
            oPlanar.LocalDesc = txtLocalDesc.Text
            oPlanar.LocalGeoRef = txtGeoRef.Text
        End If

        ' entering local planar information
        oPlanar.Encoding = cboxEncode.Text

        ' coordinate representation
        If oPlanar.CoorRep Then
            ' these use the decimal values in the form
            oPlanar.Abscissa = numXRes.Value
            ' Fields of the representation not chosen keep their previous values in oPlanar.
            oPlanar.Ordinate = numYRes.Value
        End If
        ' distance and bearing
        If oPlanar.BearingRep Then
            oPlanar.DistanceRes = numDistRes.Value
            oPlanar.BearingRes = numBearRes.Value
            oPlanar.BearingUnits = cboxBearUnits.Text
            oPlanar.BearingDir = cboxBearDir.Text
            oPlanar.BearingMerid = cboxMerid.Text
        End If
        oPlanar.PlanarUnits = cboxPlanUnits.Text

        ' PlanarUnits is a string that does not need to be selected from a list.
        ' The user may enter something else
        bUpdate = True
        ' exit this form
        Me.Close()
    End Sub
    ''' <summary>
    ''' The caller must pass bReady as True. Checks run in order, and the first failure shows one
    ''' message, sets bReady to False and returns.
    ''' </summary>
    Private Sub checkComplete(ByRef bReady As Boolean)
        ' This routine assumes that bReady = True at onset
        ' if all parameters are selected as needed then it will remain True
        ' o/w it will be set to False.
        ' check if rdoMap, rdoLocal, or rdoGrid are selected
        ' if rdoMap is true then must check that map projection is known
        ' if grid then also must check that projection is known

        ' test case 1: neither rdoMap, rdoGrid, or rdoLocal is True
        Dim s As String = ""
        ' A failed check leaves getUpdated False.
        bUpdate = False
        If rdoMap.Checked Or rdoGrid.Checked Or rdoLocal.Checked Then

        Else
            s = "A Map, Grid, or Local system needs to be chosen and described."
            MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bReady = False
            Return
        End If
        ' if bMapProj
        If bMapProj Then
            ' the map projection must be selected
            If sPvalues(0) = "" Then
                s = "A Map Projection system needs to be chosen and described."
                MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReady = False 'test case 2
                Return
            ElseIf bMapChange Then
                ' needs to be reset
                s = "You have changed the Map Projection." & Chr(13) & Chr(10) & "Parameters need to be updated!"
                MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReady = False 'test case 3
                Return
            End If
        End If

        If bGridSys Then
            ' the grid projection must also be selected if it is stated that it is
            ' available
            If sPvalues(0) = "" Then
                s = "A Grid Coordinate System needs to be chosen and described."
                MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReady = False
                Return
                ' list box has value among possiblities
            ElseIf lboxGrid.Items.Count <> 0 AndAlso lboxGrid.SelectedIndex = -1 Then
                s = "A projection needs to be chosen and described for the Grid system."
                MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReady = False
                Return
            ElseIf bGridChange Then
                s = "You have changed the Grid projection." & Chr(13) & Chr(10) & "Parameters need to be updated."
                MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReady = False 'test case 5
                Return
            End If
        End If
        If bLocalP Then
            ' description and georef must be entered
            If txtLocalDesc.Text = "" Or txtGeoRef.Text = "" Then
                s = "Local Planar information is incomplete."
                MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReady = False
                Return
            End If
        End If
        ' planar coordinate information
        ' first encoding type
        If cboxEncode.SelectedIndex = -1 Then
            s = "Planar Coordinate Encoding needs to be chosen."
            MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bReady = False
            Return
        End If

        ' test out distance units which requires that it is needed
        If cboxPlanUnits.Text = "" Then
            s = "Planar Distance Units needs to be specified."
            MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bReady = False
            Return
        End If

        ' check depends on encoding type 
        '
        If bCoord Then
            ' Zero is the NumericUpDown minimum and counts as not entered. With two decimal
            ' places, 0.00 is rejected and 0.01 accepted.
            If Convert.ToDouble(numXRes.Value) = 0 Or _
                Convert.ToDouble(numYRes.Value) = 0 Then
                s = "Coordinate Representation:  resolution specification is incomplete."
                MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReady = False
                Return
            End If
        ElseIf bBearing Then
            ' need to test rest
            If Convert.ToDouble(numDistRes.Value) = 0 Or _
                Convert.ToDouble(numBearRes.Value) = 0 Then
                s = "Distance and Bearing Representation:  resolution specification is incomplete."
                MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReady = False
                Return
            ElseIf cboxBearUnits.SelectedIndex = -1 Then
                s = "Distance and Bearing Representation:  bearing units is not specified."
                MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReady = False
                Return

            ElseIf cboxBearDir.SelectedIndex = -1 Or cboxMerid.SelectedIndex = -1 Then
                s = "Distance and Bearing Representation:  bearing reference specification is incomplete."
                MessageBox.Show(s, "Specification error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReady = False
                Return
            End If
        Else
            ' Reached only if the selected encoding index matched no case in
            ' cboxEncode_SelectedIndexChanged, since an encoding is known to be selected here.
            s = "Selection of representation based on encoding choice failed."
            MessageBox.Show(s, "Programming error!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bReady = False
            Return
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles btnCancel.Click
        ' get cancel on this form
        ' do not want to update
        bUpdate = False
        Me.Close()
    End Sub
#End Region

#Region " Methods used in frmMetaDocMain "
    ''' <summary>
    ''' True only after OK passed every check and wrote oPlanar.
    ''' </summary>
    Public Function getUpdated() As Boolean
        ' used in frmMaetaMain
        Return bUpdate
    End Function
    Public Function getPlanar() As PlanarClass
        ' when bUpdate is True, then this class has result
        Return oPlanar
    End Function

#End Region


    Private Sub btnOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnOK_Click(sender, e)
    End Sub

    Private Sub btnCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnCancel_Click(sender, e)
    End Sub

    ''' <summary>
    ''' This is the second tab's OK, and it runs the same checks as btnOK.
    ''' </summary>
    Private Sub btnOK1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK1.Click
        btnOK_Click(sender, e)
    End Sub

    Private Sub btnCancel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel1.Click
        btnCancel_Click(sender, e)
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles button_example.Click
        Dim obj As New dialog_help("Planar")
        obj.ShowDialog()
    End Sub


    ''' <summary>
    ''' This is the second tab's help button, and it opens the same help as button_example.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        button_example_Click(sender, e)
    End Sub
End Class
