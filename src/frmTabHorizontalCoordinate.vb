' Builds the horizontal coordinate system markup from this tab's controls and the shared cPlanar
' list, and writes it under the document's horizsys node through EditXML. Planar systems are
' added, edited and deleted through frmPlanar dialogs, with cPlanar and lboxPlanar kept in step by
' position, and each change, like leaving the tab, calls editXMLFile. editXMLFile removes
' geograph, planar and local, adds back only the element for the checked option, then edits the
' four geodetic values in place. planarXml builds each planar element from projXml and paramXml,
' which turn numbered PlanarClass parameter slots into elements through sSlotTag.
Imports System.Security

Public Class frmTabHorizontalCoordinate
    Dim editnode As New EditXML

    ''' <summary>
    ''' PlanarClass objects, 1-based; item i backs lboxPlanar row i - 1.
    ''' </summary>
    Public Shared cPlanar As New Collection

    ''' <summary>
    ''' Parent path for every removal, addition and edit that editXMLFile makes.
    ''' </summary>
    Const sHorizsys As String = "/metadata/spref/horizsys"

    ''' <summary>
    ''' Element name of each PlanarClass parameter slot 0 to 27 (slots 0 and 1 hold names).
    ''' </summary>
    Private Shared ReadOnly sSlotTag() As String = {"", "", "stdparll", "stdparll", "longcm", "latprjo", _
        "feast", "fnorth", "sfequat", "heightpt", "longpc", "latprjc", "sfctrlin", "azimangl", "azimptl", _
        "obqllat", "obqllong", "obqllat", "obqllong", "svlong", "sfprjorg", "landsat", "pathnum", "sfctrmer", _
        "utmzone", "upszone", "spcszone", "arczone"}

    ''' <summary>
    ''' The element around sText (already escaped), or "" when sText is empty.
    ''' </summary>
    Private Function wrap(ByVal sTag As String, ByVal sText As String) As String
        ' Because empty text gives "", a wrapper around empty parameters vanishes too; with slots
        ' 13 and 14 both empty, obqlazim is left out entirely.
        If sText = "" Then Return ""
        Return "<" & sTag & ">" & sText & "</" & sTag & ">"
    End Function

    ''' <summary>
    ''' The elements of the given slots ("2 3 4"), in that order, skipping empty slots.
    ''' </summary>
    Private Function paramXml(ByVal p As PlanarClass, ByVal sSlots As String) As String
        Dim sXml As String = ""
        ' Callers pass slot numbers separated by single spaces; an empty piece, from a doubled or
        ' trailing space, would make CInt fail.
        For Each sSlot As String In sSlots.Split(" "c)
            ' For Sinusoidal ("4 6 7") with slot 6 empty, this yields only longcm followed by
            ' fnorth, in the listed order.
            sXml &= wrap(sSlotTag(CInt(sSlot)), SecurityElement.Escape(p.getParam(CInt(sSlot))))
        Next
        Return sXml
    End Function

    ''' <summary>
    ''' The projection element for a projection name, its parameters in standard order. An
    ''' unknown name gives otherprj with the text of slot 28.
    ''' </summary>
    Private Function projXml(ByVal p As PlanarClass, ByVal sName As String) As String
        Dim sTag As String = ""
        Dim sSlots As String = ""
        Select Case sName
            ' An empty projection name gives no projection element, so mapproj then holds only an
            ' empty mapprojn.
            Case "" : Return ""
            Case "Albers Conical Equal Area" : sTag = "albers" : sSlots = "2 3 4 5 6 7"
            Case "Equidistant Conic" : sTag = "equicon" : sSlots = "2 3 4 5 6 7"
            Case "Lambert Conformal Conic" : sTag = "lambertc" : sSlots = "2 3 4 5 6 7"
            Case "Azimuthal Equidistant" : sTag = "azimequi" : sSlots = "4 5 6 7"
            Case "Polyconic" : sTag = "polycon" : sSlots = "4 5 6 7"
            ' Slot 23 (sfctrmer) comes before longcm here; the utm branch of planarXml reuses this
            ' case.
            Case "Transverse Mercator" : sTag = "transmer" : sSlots = "23 4 5 6 7"
            Case "Sinusoidal" : sTag = "sinusoid" : sSlots = "4 6 7"
            Case "van der Grinten" : sTag = "vdgrin" : sSlots = "4 6 7"
            Case "Miller Cylindrical" : sTag = "miller" : sSlots = "4 6 7"
            Case "Equirectangular" : sTag = "equirect" : sSlots = "2 4 6 7"
            Case "General Vertical Near-sided Projection" : sTag = "gvnsp" : sSlots = "9 10 11 6 7"
            Case "Gnomonic" : sTag = "gnomonic" : sSlots = "10 11 6 7"
            Case "Lambert Azimuthal Equal Area" : sTag = "lamberta" : sSlots = "10 11 6 7"
            Case "Orthographic" : sTag = "orthogr" : sSlots = "10 11 6 7"
            Case "Stereographic" : sTag = "stereo" : sSlots = "10 11 6 7"
            Case "Robinson" : sTag = "robinson" : sSlots = "10 6 7"
            ' Only one of each alternative slot pair is filled when read (2 or 8, 2 or 20).
            Case "Mercator" : sTag = "mercator" : sSlots = "2 8 4 6 7"
            Case "Modified Stereographic for Alaska" : sTag = "modsak" : sSlots = "6 7"
            ' Slot 19 is svlong, then stdparll (2) or sfprjorg (20); the ups branch of planarXml
            ' reuses this case.
            Case "Polar Stereographic" : sTag = "polarst" : sSlots = "19 2 20 6 7"
            Case "Space Oblique Mercator" : sTag = "spaceobq" : sSlots = "21 22 6 7"
            ' Each alternative group is wrapped separately, so an empty group drops out and only
            ' the filled one is written.
            Case "Oblique Mercator"
                ' Either the azimuth (slots 13, 14) or the line points (slots 15 to 18).
                Return "<obqmerc>" & paramXml(p, "12") & wrap("obqlazim", paramXml(p, "13 14")) & _
                    wrap("obqlpt", paramXml(p, "15 16 17 18")) & paramXml(p, "5 6 7") & "</obqmerc>"
            Case Else
                ' Slot 28 lies past the end of sSlotTag and holds free text for a projection not
                ' listed above; othergrd takes its text from the same slot.
                Return "<otherprj>" & SecurityElement.Escape(p.getParam(28)) & "</otherprj>"
        End Select
        Return "<" & sTag & ">" & paramXml(p, sSlots) & "</" & sTag & ">"
    End Function

    ''' <summary>
    ''' The inner markup of one planar element: mapproj, gridsys or localp, then planci.
    ''' </summary>
    Private Function planarXml(ByVal p As PlanarClass) As String
        Dim sXml As String = ""
        ' The first set flag wins, in the order MapProj, GridSys, LocalPlanar; with none set the
        ' element holds only planci.
        If p.MapProj Then
            sXml = "<mapproj><mapprojn>" & SecurityElement.Escape(p.MapProjName) & "</mapprojn>" & _
                projXml(p, p.MapProjName) & "</mapproj>"
        ElseIf p.GridSys Then
            Select Case p.GridName
                Case "Universal Transverse Mercator"
                    ' The zone comes first and the projection is fixed to Transverse Mercator
                    ' rather than taken from GridProjName.
                    sXml = "<utm>" & paramXml(p, "24") & projXml(p, "Transverse Mercator") & "</utm>"
                Case "Universal Polar Stereographic"
                    sXml = "<ups>" & paramXml(p, "25") & projXml(p, "Polar Stereographic") & "</ups>"
                Case "State Plane Coordinate System 1927", "State Plane Coordinate System 1983"
                    ' Both State Plane datums share this branch; a GridProjName missing from
                    ' projXml's list yields otherprj with slot 28's text.
                    sXml = "<spcs>" & paramXml(p, "26") & projXml(p, p.GridProjName) & "</spcs>"
                Case "ARC Coordinate System"
                    sXml = "<arcsys>" & paramXml(p, "27") & projXml(p, p.GridProjName) & "</arcsys>"
                Case Else
                    sXml = "<othergrd>" & SecurityElement.Escape(p.getParam(28)) & "</othergrd>"
            End Select
            ' gridsysn is put in front only after the grid-specific part is built, so it always
            ' comes first inside gridsys.
            sXml = "<gridsys><gridsysn>" & SecurityElement.Escape(p.GridName) & "</gridsysn>" & sXml & "</gridsys>"
        ElseIf p.LocalPlanar Then
            sXml = "<localp><localpd>" & SecurityElement.Escape(p.LocalDesc) & "</localpd><localpgi>" & _
                SecurityElement.Escape(p.LocalGeoRef) & "</localpgi></localp>"
        End If

        ' planci is written for every planar system, whatever kind flag is set.
        sXml &= "<planci><plance>" & SecurityElement.Escape(p.Encoding) & "</plance>"
        ' CoorRep is checked first; with neither flag set, planci holds only plance and plandu.
        If p.CoorRep Then
            sXml &= "<coordrep><absres>" & p.Abscissa.ToString & "</absres><ordres>" & p.Ordinate.ToString & "</ordres></coordrep>"
        ElseIf p.BearingRep Then
            sXml &= "<distbrep><distres>" & p.DistanceRes.ToString & "</distres><bearres>" & p.BearingRes.ToString & "</bearres>" & _
                "<bearunit>" & SecurityElement.Escape(p.BearingUnits) & "</bearunit><bearrefd>" & SecurityElement.Escape(p.BearingDir) & "</bearrefd>" & _
                "<bearrefm>" & SecurityElement.Escape(p.BearingMerid) & "</bearrefm></distbrep>"
        End If
        sXml &= "<plandu>" & SecurityElement.Escape(p.PlanarUnits) & "</plandu></planci>"
        Return sXml
    End Function

    ''' <summary>
    ''' Each option enables only its own panel.
    ''' </summary>
    Private Sub rdo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNone.CheckedChanged, rdoGeographic.CheckedChanged, rdoPlanar.CheckedChanged, rdoLocal.CheckedChanged
        ' rdoNone matches no panel, so checking it leaves all three disabled.
        pnlGeographic.Enabled = rdoGeographic.Checked
        pnlPlanar.Enabled = rdoPlanar.Checked
        pnlLocal.Enabled = rdoLocal.Checked
    End Sub

    ''' <summary>
    ''' The list row of a planar system, as frmMain.openSRplanarUpdate writes it.
    ''' </summary>
    Private Function planarRow(ByVal p As PlanarClass) As String
        If p.MapProj Then Return "Map: " & p.MapProjName
        If p.GridSys Then
            ' The other grid system has no projection, so its row shows only the grid name.
            If p.GridName = "other grid system" Then Return "Grid: " & p.GridName
            Return "Grid: " & p.GridName & ", Projection: " & p.GridProjName
        End If
        ' Left cuts the description to its first 40 characters and leaves shorter text unchanged,
        ' so a 100-character description shows its first 40.
        Return "Local Planar: " & Strings.Left(p.LocalDesc, 40)
    End Function

    Private Sub btnAddPlanar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPlanar.Click
        Dim dlg As New frmPlanar()
        dlg.ShowDialog()
        If dlg.getUpdated() Then
            ' Added at the end of both, so the new item's collection position equals its row index
            ' plus 1.
            cPlanar.Add(dlg.getPlanar())
            lboxPlanar.Items.Add(planarRow(dlg.getPlanar()))
            editXMLFile()
        End If
    End Sub

    Private Sub btnEditPlanar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditPlanar.Click
        Dim i As Integer = lboxPlanar.SelectedIndex
        ' With a single system, Edit works even when nothing is selected.
        If lboxPlanar.Items.Count = 1 Then i = 0
        If i = -1 Then
            MessageBox.Show("No planar coordinate system selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' OK writes into the stored object itself; only its row needs refreshing.
        Dim dlg As New frmPlanar(i + 1)
        dlg.ShowDialog()
        If dlg.getUpdated() Then
            ' Only the row text is refreshed; its position in cPlanar is unchanged.
            lboxPlanar.Items(i) = planarRow(dlg.getPlanar())
            editXMLFile()
        End If
    End Sub

    Private Sub btnDelPlanar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelPlanar.Click
        Dim i As Integer = lboxPlanar.SelectedIndex

        If i = -1 Then
            MessageBox.Show("No planar coordinate system selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Collection items start at 1, list box rows at 0.
        cPlanar.Remove(i + 1)
        lboxPlanar.Items.RemoveAt(i)

        ' The removed row held the selection, so both buttons stay off until another row is
        ' chosen.
        btnEditPlanar.Enabled = False
        btnDelPlanar.Enabled = False
        editXMLFile()
    End Sub

    Private Sub lboxPlanar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxPlanar.SelectedIndexChanged
        btnEditPlanar.Enabled = (lboxPlanar.SelectedIndex > -1)
        btnDelPlanar.Enabled = (lboxPlanar.SelectedIndex > -1)
    End Sub

    Private Sub frmTabHorizontalCoordinate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        ' The geographic, local and geodetic fields reach the document only through editXMLFile,
        ' so leaving the tab is what stores what was typed there.
        editXMLFile()
    End Sub

    Public Sub editXMLFile()
        Dim i As Integer

        ' All three are removed whatever option is checked, so switching options, or choosing
        ' None, drops the element written before.
        editnode.Remove(sHorizsys, "geograph")
        editnode.Remove(sHorizsys, "planar")
        editnode.Remove(sHorizsys, "local")

        ' The anchor paths have no leading "/", so they match nothing and each new element goes
        ' in first, ahead of geodetic; planar systems are added last to first to keep their order.
        If rdoGeographic.Checked Then
            ' The resolutions are NumericUpDown Decimal values turned into text with ToString.
            editnode.Add(sHorizsys, "geograph", "geograph", "<latres>" & numLatRes.Value.ToString & "</latres><longres>" & _
                numLongRes.Value.ToString & "</longres><geogunit>" & cboxGeoCoorUnits.Text & "</geogunit>")
        ElseIf rdoPlanar.Checked Then
            For i = cPlanar.Count To 1 Step -1
                editnode.Add(sHorizsys, "planar", "planar", planarXml(CType(cPlanar(i), PlanarClass)))
            Next
        ElseIf rdoLocal.Checked Then
            editnode.Add(sHorizsys, "local", "local", "<localdes>" & SecurityElement.Escape(txtLocalDesc.Text) & "</localdes><localgeo>" & _
                SecurityElement.Escape(txtLocalGeoInfo.Text) & "</localgeo>")
        End If

        ' The geodetic values are edited in place after the additions and are written whichever
        ' option is checked.
        editnode.Edit(sHorizsys & "/geodetic/horizdn", cboxHorizName.Text)
        editnode.Edit(sHorizsys & "/geodetic/ellips", cboxEllipsoid.Text)
        editnode.Edit(sHorizsys & "/geodetic/semiaxis", numSemiMajor.Value.ToString)
        editnode.Edit(sHorizsys & "/geodetic/denflat", numFlatten.Value.ToString)
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' The help dialog is opened on its HorizontalCoordinate topic.
        Dim dialog As New dialog_help("HorizontalCoordinate")
        dialog.ShowDialog()
    End Sub

End Class
