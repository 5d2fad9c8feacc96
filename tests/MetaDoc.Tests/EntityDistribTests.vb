Imports System.Xml

''' <summary>Entities with their attributes, and distributors with their orders, opened and saved through the main window.</summary>
Public Class EntityDistribTests

    <Fact>
    Public Sub OpenAndSaveKeepTheEntitiesAndTheDistributors()
        Dim f = UI.MainWindow()
        ' The open of this file is expected to return an empty collection.
        Assert.Empty(MainWindowTests.OpenFile(f, "data/entdist.xml"))
        Dim xmlIn As New XmlDocument
        xmlIn.Load("data/entdist.xml")
        Dim saved = MainWindowTests.SaveAs(f, "entdist-saved.xml")
        ' SpatialTests.Lost compares the values of the input and saved documents and must return
        ' nothing.
        Assert.Empty(SpatialTests.Lost(MainWindowTests.Values(xmlIn), MainWindowTests.Values(saved)))
        ' The nested attribute stays under its own enumerated value.
        Assert.Equal("MUDDEPTH", saved.SelectSingleNode("//edom[edomv='M']/attr/attrlabl").InnerText)
        ' The "R" value gets no nested attribute, so the attribute was not copied to the other
        ' values.
        Assert.Null(saved.SelectSingleNode("//edom[edomv='R']/attr"))
    End Sub

    <Fact>
    Public Sub DeletingADistributorRemovesItFromTheSavedFile()
        Dim f = UI.MainWindow()
        MainWindowTests.OpenFile(f, "data/entdist.xml")
        ' The node at Nodes(5).Nodes(0) is selected before frmMain.f61's distributor list is used.
        f.form_Treeview.SelectedNode = f.form_Treeview.Nodes(5).Nodes(0)
        frmMain.f61.lboxDistrib.SelectedIndex = 0
        ' The delete is answered with Yes, so the first distributor is removed.
        UI.Answering(Sub() frmMain.f61.btnDelDistrib.PerformClick(), DialogResult.Yes)
        Dim saved = MainWindowTests.SaveAs(f, "entdist-deleted.xml")
        ' One distinfo remains, the second distributor with its non-digital order; no digital form
        ' is left anywhere in the file.
        Dim xDist = Assert.Single(saved.SelectNodes("/metadata/distinfo").Cast(Of XmlNode))
        Assert.Equal("Eva Stone", xDist.SelectSingleNode("distrib/cntinfo/cntperp/cntper").InnerText)
        Assert.Equal("Paper maps", xDist.SelectSingleNode("stdorder/nondig").InnerText)
        Assert.Null(saved.SelectSingleNode("//digform"))
    End Sub

End Class
