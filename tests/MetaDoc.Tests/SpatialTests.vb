Imports System.Xml

''' <summary>The spatial domain and the horizontal coordinate systems, opened and saved through the main window.</summary>
Public Class SpatialTests

    ''' <summary>The items of want missing from got, each counted as often as it occurs.</summary>
    Friend Shared Function Lost(ByVal want As List(Of String), ByVal got As List(Of String)) As List(Of String)
        Dim rest As New List(Of String)(got)
        Return want.FindAll(Function(v) Not rest.Remove(v))
    End Function

    <Fact>
    Public Sub OpenAndSaveKeepTheDomainAndTheCoordinateSystems()
        Dim f = UI.MainWindow()
        Assert.Empty(MainWindowTests.OpenFile(f, "data/spatial.xml"))
        Dim xmlIn As New XmlDocument
        xmlIn.Load("data/spatial.xml")
        Dim saved = MainWindowTests.SaveAs(f, "spatial-saved.xml")
        Assert.Empty(Lost(MainWindowTests.Values(xmlIn), MainWindowTests.Values(saved)))
        ' Each ring stays in its polygon, each system in its planar element, in their order.
        Assert.Equal(4, saved.SelectNodes("//spdom/dsgpoly[1]/dsgpolyo/grngpoin").Count)
        Assert.NotNull(saved.SelectSingleNode("//spdom/dsgpoly[1]/dsgpolyx/gring"))
        Assert.NotNull(saved.SelectSingleNode("//spdom/dsgpoly[2]/dsgpolyo/gring"))
        Assert.Equal("0.25", saved.SelectSingleNode("//horizsys/planar[gridsys]/planci/coordrep/ordres").InnerText)
        Assert.Equal("survey feet", saved.SelectSingleNode("//horizsys/planar[mapproj]/planci/plandu").InnerText)
    End Sub

    <Fact>
    Public Sub BoundsOutOfRangeAreClampedOnOpen()
        Dim xmlIn As New XmlDocument
        xmlIn.Load("data/spatial.xml")
        xmlIn.SelectSingleNode("//bounding/westbc").InnerText = "-200"
        xmlIn.SelectSingleNode("//bounding/eastbc").InnerText = "180"
        xmlIn.SelectSingleNode("//bounding/northbc").InnerText = "95"
        xmlIn.Save("bounds.xml")
        Dim f = UI.MainWindow()
        Dim shown = MainWindowTests.OpenFile(f, "bounds.xml")
        ' Exactly 180 is clamped only as a west bound.
        Assert.Equal({"Longitude out of bounds: Longitude of -200 is being set to -180.0",
                      "Latitude out of bounds: Latitude of 95 is being set to 90.0"}, shown)
        Dim saved = MainWindowTests.SaveAs(f, "bounds-saved.xml")
        Assert.Equal({"-180", "180", "90", "38.9"},
                     From s In {"westbc", "eastbc", "northbc", "southbc"} Select saved.SelectSingleNode("//bounding/" & s).InnerText)
    End Sub

    <Fact>
    Public Sub LeavingTheReferenceMethodAndVectorTabsKeepsTheRasterBlock()
        Dim xmlIn As New XmlDocument
        xmlIn.Load("data/sample.xml")
        xmlIn.SelectSingleNode("//spdoinfo/direct").InnerText = "Raster"
        xmlIn.SelectSingleNode("//spdoinfo").InnerXml &= "<rastinfo><rasttype>Pixel</rasttype><rowcount>10</rowcount><colcount>20</colcount><vrtcount>0</vrtcount></rastinfo>"
        xmlIn.Save("raster.xml")
        Dim f = UI.MainWindow()
        MainWindowTests.OpenFile(f, "raster.xml")
        Dim opened = Function(sPath As String)
                         Dim xmlOpened As New XmlDocument
                         xmlOpened.Load(frmMain.strFileToSave)
                         Return xmlOpened.SelectSingleNode(sPath).InnerText
                     End Function
        ' Typed into the field that has the focus as the tab shows, then its neighbour's tab chosen.
        UI.ShowTab(f, "frmTabReferenceMethod")
        frmMain.f31.txtIndirect.Text = "Tiles."
        f.form_TabControl.SelectedIndex = 1
        Assert.Equal("Tiles.", opened("//spdoinfo/indspref"))
        ' Then another leaf, and again through the tree.
        UI.ShowTab(f, "frmTabCloudCover")
        UI.ShowTab(f, "frmTabReferenceMethod")
        frmMain.f31.txtIndirect.Text = "Tiles of the survey."
        UI.ShowTab(f, "frmTabCloudCover")
        Assert.Equal("Tiles of the survey.", opened("//spdoinfo/indspref"))
        Assert.Equal("20", opened("//spdoinfo/rastinfo/colcount"))
        ' The opened vertical count of 0 is left out, as the counts' tooltip says.
        Dim xmlSaved As New XmlDocument
        xmlSaved.Load(frmMain.strFileToSave)
        Assert.Null(xmlSaved.SelectSingleNode("//spdoinfo/rastinfo/vrtcount"))
    End Sub

End Class
