Imports System.Xml

Public Class GPolyTests

    ''' <summary>
    ''' Answers frmGPoly, frmPolyEdit and frmPolyPoints as a user entering the given rings
    ''' (outer first, then exclusion rings), each a list of "lat lon" points.
    ''' </summary>
    Private Shared Function EnterRings(ByVal ParamArray rings()() As String) As Func(Of Form, Boolean)
        ' r counts the frmPolyEdit windows already answered and picks the ring for the next one,
        ' so the windows must open in ring order: outer first, then each exclusion.
        Dim r As Integer = 0
        ' Shared between the answers: each point is queued just before btnAdd, and the
        ' frmPolyPoints opened by that click takes it off, so one Add uses exactly one point.
        Dim points As New Queue(Of String)
        Return Function(f As Form)
                   If TypeOf f Is frmGPoly Then
                       Dim g = DirectCast(f, frmGPoly)
                       ' Edits the outer ring, adds one exclusion ring for each ring after the
                       ' first, then presses OK; two rings give one btnExAdd click.
                       Return UI.Later(g, Sub()
                                           g.btnOuterEdit.PerformClick()
                                           For i = 1 To rings.Length - 1
                                               g.btnExAdd.PerformClick()
                                           Next
                                           g.btnOK.PerformClick()
                                       End Sub)
                   ElseIf TypeOf f Is frmPolyEdit Then
                       Dim pe = DirectCast(f, frmPolyEdit)
                       Dim ring = rings(r)
                       r += 1
                       Return UI.Later(pe, Sub()
                                            ' The points option is chosen before the points are
                                            ' added.
                                            pe.rdoPoints.Checked = True
                                            For Each p In ring
                                                points.Enqueue(p)
                                                pe.btnAdd.PerformClick()
                                            Next
                                            pe.btnOK.PerformClick()
                                        End Sub)
                   ElseIf TypeOf f Is frmPolyPoints Then
                       Dim pp = DirectCast(f, frmPolyPoints)
                       ' Each point is "lat lon" split at the single space, latitude first.
                       Dim ll = points.Dequeue().Split(" "c)
                       pp.txtLat.Text = ll(0)
                       pp.txtLong.Text = ll(1)
                       pp.btnOK.PerformClick()
                       Return True
                   End If
                   ' Any other window is not answered here.
                   Return False
               End Function
    End Function

    ''' <summary>A new, empty record, with the Spatial Domain tab shown in the main window.</summary>
    Private Shared Sub NewRecord()
        UI.NewRecordOn("frmTabSpatialDomain")
        Assert.True(frmMain.f12.Visible)
    End Sub

    ''' <summary>The rings of the saved file at path ("dsgpolyo" or "dsgpolyx"), as "lat,lon lat,lon ...".</summary>
    Private Shared Function Rings(ByVal path As String) As String()
        frmMain.f12.editXMLFile()
        ' One string per ring element; each grngpoin becomes "lat,lon" from its first gringlat and
        ' gringlon children, joined by spaces.
        Return frmMain.xmlDoc.SelectNodes("/metadata/idinfo/spdom/dsgpoly/" & path).Cast(Of XmlNode).Select(
            Function(n) String.Join(" ", n.SelectNodes("grngpoin").Cast(Of XmlNode).Select(
                Function(p) p("gringlat").InnerText & "," & p("gringlon").InnerText))).ToArray()
    End Function

    <Fact>
    Public Sub FourPointPolygonReachesTheFile()
        NewRecord()
        Dim shown = UI.Answering(Sub() frmMain.f12.btnAddGPoly.PerformClick(),
                                 answer:=EnterRings({"40 -105", "40 -104", "41.5 -104", "41.5 -105"}))
        Assert.Empty(shown)
        ' Four points entered come back as five: the first point is repeated at the end to close
        ' the ring.
        Assert.Equal({"40,-105 40,-104 41.5,-104 41.5,-105 40,-105"}, Rings("dsgpolyo"))
        Assert.Empty(Rings("dsgpolyx"))
        ' "0" here and "1" in the next test, matching the number of exclusion rings entered.
        Assert.Equal({"0"}, frmTabSpatialDomain.sCountGPoly.Cast(Of String))
        Assert.StartsWith("points: 40 -105  40 -104", CStr(frmMain.f12.lboxGPoly.Items(0)))
    End Sub

    <Fact>
    Public Sub ExclusionRingAndPointEditReachTheFile()
        NewRecord()
        UI.Answering(Sub() frmMain.f12.btnAddGPoly.PerformClick(),
                     answer:=EnterRings({"10 20", "10 30", "20 30", "20 20"}, {"12 22", "12 25", "15 25"}))
        Assert.Equal({"10,20 10,30 20,30 20,20 10,20"}, Rings("dsgpolyo"))
        ' The three-point exclusion ring is likewise closed back to its first point.
        Assert.Equal({"12,22 12,25 15,25 12,22"}, Rings("dsgpolyx"))
        Assert.Equal({"1"}, frmTabSpatialDomain.sCountGPoly.Cast(Of String))

        ' Edit: the second point of the outer ring moves; the point dialog shows its old value.
        Dim before As String = ""
        ' Only the outer ring is opened; any window that is neither frmGPoly nor frmPolyEdit is
        ' cast to frmPolyPoints.
        UI.Answering(Sub() frmMain.f12.btnEditGPoly.PerformClick(), answer:=
            Function(f As Form)
                If TypeOf f Is frmGPoly Then
                    Dim g = DirectCast(f, frmGPoly)
                    Return UI.Later(g, Sub()
                                        g.btnOuterEdit.PerformClick()
                                        g.btnOK.PerformClick()
                                    End Sub)
                ElseIf TypeOf f Is frmPolyEdit Then
                    Dim pe = DirectCast(f, frmPolyEdit)
                    Return UI.Later(pe, Sub()
                                         ' Index 1 is the second outer point, "10 30", which the
                                         ' point dialog shows before it changes.
                                         pe.lboxGPoint.SelectedIndex = 1
                                         pe.btnEdit.PerformClick()
                                         pe.btnOK.PerformClick()
                                     End Sub)
                End If
                Dim pp = DirectCast(f, frmPolyPoints)
                before = pp.txtLat.Text & " " & pp.txtLong.Text
                ' Only the latitude is changed, so the longitude 30 is kept in the saved ring.
                pp.txtLat.Text = "-10.25"
                pp.btnOK.PerformClick()
                Return True
            End Function)
        Assert.Equal("10 30", before)
        Assert.Equal({"10,20 -10.25,30 20,30 20,20 10,20"}, Rings("dsgpolyo"))
        ' The edit of the outer ring leaves the exclusion ring as it was.
        Assert.Equal({"12,22 12,25 15,25 12,22"}, Rings("dsgpolyx"))
        Assert.Equal(4, frmTabSpatialDomain.sDataSetGPoly.Count)
    End Sub

    <Fact>
    Public Sub PointOutOfRangeIsRefused()
        ' The dialog starts with latitude "45" and longitude "95".
        Dim dlg As New frmPolyPoints("45", "95")
        dlg.Show()
        dlg.txtLat.Text = "91"
        Dim shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
        Assert.Contains("Latitude must be a number from -90 to 90", Assert.Single(shown))
        ' -90 is accepted as the lower latitude bound, so the next refusal is only for the
        ' longitude -180.5.
        dlg.txtLat.Text = "-90"
        dlg.txtLong.Text = "-180.5"
        shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
        Assert.Contains("Longitude must be a number from -180 to 180", Assert.Single(shown))
        ' Neither refusal sets getUpdated.
        Assert.False(dlg.getUpdated())
        ' 180 is accepted, so both ends of each range are allowed.
        dlg.txtLong.Text = "180"
        Assert.Empty(UI.Answering(Sub() dlg.btnOK.PerformClick()))
        Assert.True(dlg.getUpdated())
        ' getLat and getLong return the text as entered, "-90" and "180".
        Assert.Equal("-90 180", dlg.getLat() & " " & dlg.getLong())
    End Sub
End Class
