Imports System.Xml

''' <summary>
''' Drives the planar coordinate dialogs from the Horizontal Coordinate tab and checks two things:
''' the rows in lboxPlanar and the elements written under spref/horizsys.
''' </summary>
Public Class PlanarTests

    ' A new record, with the Horizontal Coordinate tab shown and Planar chosen.
    Private Function PlanarTab() As frmTabHorizontalCoordinate
        UI.NewRecordOn("frmTabHorizontalCoordinate")
        frmMain.f41.rdoPlanar.Checked = True
        Return frmMain.f41
    End Function

    ' Fills the second page of frmPlanar and clicks OK.
    Private Sub Encode(ByVal pl As frmPlanar, ByVal sUnits As String)
        pl.cboxEncode.SelectedItem = "coordinate pair"
        pl.numXRes.Value = 0.5D
        pl.numYRes.Value = 0.5D
        pl.cboxPlanUnits.Text = sUnits
        pl.btnOK.PerformClick()
    End Sub

    ' Transverse Mercator parameters; a UTM zone when the dialog has one.
    Private Function TransMercator(ByVal w As Form) As Boolean
        ' Any window other than frmPlanarParams returns False so the caller can report it. numUTM
        ' is set only when it is enabled, and the grid test expects that to produce utmzone 18.
        Dim pp = TryCast(w, frmPlanarParams)
        If pp Is Nothing Then Return False
        If pp.numUTM.Enabled Then pp.numUTM.Value = 18
        ' The values 0.9996, -75 and 500000 come back in the file as sfctrmer, longcm and feast.
        pp.numCentMerid.Value = 0.9996D
        pp.numLongCenMerid.Value = -75
        pp.numEasting.Value = 500000
        pp.btnOK.PerformClick()
        Return True
    End Function

    Private Function Planar(ByVal sPath As String) As String
        ' editXMLFile first writes the tab into frmMain.xmlDoc, so each read sees the current
        ' list. For a missing path SelectSingleNode returns Nothing, and reading InnerText then
        ' throws, which fails the test.
        frmMain.f41.editXMLFile()
        Return frmMain.xmlDoc.SelectSingleNode("/metadata/spref/horizsys/" & sPath).InnerText
    End Function

    <Fact>
    Public Sub MapProjectionAndUtmGridReachTheFile()
        Dim tab = PlanarTab()
        ' One answer function handles both windows. frmPlanar is filled through pl, and any other
        ' window is taken as the parameters window that btnMap or btnGrid opens.
        Dim shown = UI.Answering(Sub() tab.btnAddPlanar.PerformClick(), answer:=
            Function(w)
                Dim pl = TryCast(w, frmPlanar)
                If pl Is Nothing Then Return TransMercator(w)
                Return UI.Later(pl, Sub()
                                     pl.rdoMap.Checked = True
                                     pl.cboxMap.SelectedItem = "Transverse Mercator"
                                     ' btnMap opens the parameters window, which TransMercator
                                     ' answers, before Encode sets the second page and clicks OK.
                                     pl.btnMap.PerformClick()
                                     Encode(pl, "meters")
                                 End Sub)
            End Function)
        ' A second add gives planar[2], and the grid's list row also names its projection.
        shown.AddRange(UI.Answering(Sub() tab.btnAddPlanar.PerformClick(), answer:=
            Function(w)
                Dim pl = TryCast(w, frmPlanar)
                If pl Is Nothing Then Return TransMercator(w)
                Return UI.Later(pl, Sub()
                                     pl.rdoGrid.Checked = True
                                     pl.cboxGrid.SelectedItem = "Universal Transverse Mercator"
                                     pl.btnGrid.PerformClick()
                                     Encode(pl, "meters")
                                 End Sub)
            End Function))
        ' The texts collected from both adds are checked together and must be empty.
        Assert.Empty(shown)
        Assert.Equal({"Map: Transverse Mercator", "Grid: Universal Transverse Mercator, Projection: Transverse Mercator"},
                     tab.lboxPlanar.Items.Cast(Of String).ToArray())
        Assert.Equal(2, frmTabHorizontalCoordinate.cPlanar.Count)

        ' XPath indexes start at 1, so planar[1] is the map projection added first and planar[2]
        ' is the grid.
        Assert.Equal("Transverse Mercator", Planar("planar[1]/mapproj/mapprojn"))
        Assert.Equal(0.9996D, CDec(Planar("planar[1]/mapproj/transmer/sfctrmer")))
        Assert.Equal(-75D, CDec(Planar("planar[1]/mapproj/transmer/longcm")))
        Assert.Equal(500000D, CDec(Planar("planar[1]/mapproj/transmer/feast")))
        Assert.Equal("coordinate pair", Planar("planar[1]/planci/plance"))
        ' Both resolutions are 0.5; absres is the value checked here.
        Assert.Equal(0.5D, CDec(Planar("planar[1]/planci/coordrep/absres")))
        Assert.Equal("meters", Planar("planar[1]/planci/plandu"))
        Assert.Equal("Universal Transverse Mercator", Planar("planar[2]/gridsys/gridsysn"))
        ' utmzone is compared as text, so the decimal 18 must be written as "18".
        Assert.Equal("18", Planar("planar[2]/gridsys/utm/utmzone"))
        ' The grid's Transverse Mercator values sit under gridsys/utm, not under mapproj.
        Assert.Equal(0.9996D, CDec(Planar("planar[2]/gridsys/utm/transmer/sfctrmer")))
        Assert.Equal(-75D, CDec(Planar("planar[2]/gridsys/utm/transmer/longcm")))
    End Sub

    <Fact>
    Public Sub NewProjectionNameIsSavedAsOtherProjectionAndEdited()
        Dim tab = PlanarTab()
        ' Read inside the dialogs, checked once they are closed.
        Dim otherShown As Boolean, mapChosen As String = "", mapEdited As String = ""
        Dim shown = UI.Answering(Sub() tab.btnAddPlanar.PerformClick(), answer:=
            Function(w)
                ' Windows are answered by type as they open: first the new-name dialog, then the
                ' parameters dialog, then frmPlanar. Any other window returns False.
                If TypeOf w Is frmPlanarAddMap Then
                    Dim am = CType(w, frmPlanarAddMap)
                    ' The name is padded with spaces, and the test expects "Bonne" trimmed in the
                    ' combo box, the list and the file.
                    am.txtNewName.Text = "  Bonne "
                    am.btnOK.PerformClick()
                ElseIf TypeOf w Is frmPlanarParams Then
                    Dim pp = CType(w, frmPlanarParams)
                    ' An enabled txtOther shows that the parameters dialog treats a newly added
                    ' name as an other projection.
                    otherShown = pp.txtOther.Enabled
                    pp.txtOther.Text = "Bonne, standard parallel 45 N"
                    pp.btnOK.PerformClick()
                ElseIf TypeOf w Is frmPlanar Then
                    Dim pl = CType(w, frmPlanar)
                    Return UI.Later(pl, Sub()
                                         pl.rdoMap.Checked = True
                                         ' btnAddMap opens frmPlanarAddMap, and its answer sets
                                         ' the name that cboxMap then shows.
                                         pl.btnAddMap.PerformClick()
                                         mapChosen = pl.cboxMap.Text
                                         pl.btnMap.PerformClick()
                                         Encode(pl, "meters")
                                     End Sub)
                Else
                    Return False
                End If
                Return True
            End Function)
        Assert.Empty(shown)
        Assert.Equal("Bonne", mapChosen)
        Assert.True(otherShown)
        Assert.Equal("Map: Bonne", tab.lboxPlanar.Items(0))
        ' With only one planar element, the path without an index finds it.
        Assert.Equal("Bonne", Planar("planar/mapproj/mapprojn"))
        Assert.Equal("Bonne, standard parallel 45 N", Planar("planar/mapproj/otherprj"))

        ' Edit reopens the stored system (the only row) and changes it in place.
        tab.lboxPlanar.SelectedIndex = 0
        ' On edit only frmPlanar is answered. cboxMap is read as the window opens to confirm the
        ' stored name comes back.
        shown = UI.Answering(Sub() tab.btnEditPlanar.PerformClick(), answer:=
            Function(w)
                Dim pl = TryCast(w, frmPlanar)
                If pl Is Nothing Then Return False
                mapEdited = pl.cboxMap.Text
                pl.cboxPlanUnits.Text = "survey feet"
                pl.btnOK.PerformClick()
                Return True
            End Function)
        Assert.Empty(shown)
        Assert.Equal("Bonne", mapEdited)
        ' The count stays 1, so Edit replaces the selected entry instead of adding one.
        Assert.Equal(1, frmTabHorizontalCoordinate.cPlanar.Count)
        Assert.Equal("survey feet", Planar("planar/planci/plandu"))
        ' otherprj survives an edit that never reopened the parameters dialog.
        Assert.Equal("Bonne, standard parallel 45 N", Planar("planar/mapproj/otherprj"))
    End Sub

    <Fact>
    Public Sub ParamsRefuseMercatorWithoutItsChoice()
        ' The 30 strings all start empty and only a(0), the projection name, is set. The dialog
        ' writes its results back into this same array, as a(8) shows below.
        Dim a(29) As String
        For i = 0 To 29
            a(i) = ""
        Next
        a(0) = "Mercator"
        Dim dlg As New frmPlanarParams(a)
        dlg.Show()
        ' Showing the dialog checks its first option; the check is for neither chosen.
        dlg.rdoAzimuth.Checked = False
        dlg.rdoPoint.Checked = False
        ' No answer function is given. OK with neither option yields one text, keeps bUpdate False
        ' and leaves the dialog visible.
        Dim shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
        Assert.Single(shown)
        Assert.Contains("Need to select Standard Parallel or Scale Factor at Equator", shown(0))
        Assert.False(frmPlanarParams.bUpdate)
        Assert.True(dlg.Visible)

        ' The descriptions window opens beside the dialog and leaves it as it is.
        dlg.btnParams.PerformClick()
        ' Single throws unless exactly one frmPlanarParamsDef is open.
        Dim defs = Application.OpenForms.OfType(Of frmPlanarParamsDef).Single()
        Assert.Contains("Scale Factor at Equator:", defs.txtDefs.Text)
        Assert.True(defs.txtDefs.ReadOnly)
        defs.btnClose.PerformClick()

        ' With the scale factor option chosen, 0.9996 lands in a(8) and a(2) keeps the empty
        ' string it was given.
        dlg.rdoPoint.Checked = True
        dlg.numEquator.Value = 0.9996D
        dlg.btnOK.PerformClick()
        Assert.True(frmPlanarParams.bUpdate)
        Assert.Equal(0.9996D, CDec(a(8)))
        Assert.Equal("", a(2))
    End Sub

End Class
