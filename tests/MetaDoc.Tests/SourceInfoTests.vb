''' <summary>
''' Tests frmSourceInfo, which edits a SourceClass's scale, media, currentness, citation
''' abbreviation, contribution and time period. The time period is built through frmTimePeriod
''' windows opened by btnAddTime or btnEditTime. FillDates answers those windows from a queue of
''' "a|b" entries, one per window, so each test lists dates in the order the windows will open.
''' Radio buttons choose calendar or geologic time, and single, range or multiple dates; getSource
''' reports these as Gregorian, boolSingle and boolRange. OK refuses a blank abbreviation, scales
''' such as 1, 0, -5, abc or 12.5, and a range without dates. Cancel hands back the passed source
''' untouched, while OK hands back a new object and leaves the passed one as it was.
''' </summary>
Public Class SourceInfoTests

    ''' <summary>Fills each date dialog that opens: calendar dates from dates, geologic ages from ages.</summary>
    Private Function FillDates(ByVal dates As Queue(Of String)) As Func(Of Form, Boolean)
        ' Non-frmTimePeriod windows return False. Every frmTimePeriod consumes one queued entry,
        ' so running out of entries makes Dequeue throw.
        Return Function(f As Form)
                   Dim d = TryCast(f, frmTimePeriod)
                   If d Is Nothing Then Return False
                   ' "19980101|" splits into "19980101" and an empty time. An entry with no bar
                   ' gives one part, and parts(1) would then throw.
                   Dim parts = dates.Dequeue().Split("|"c)
                   ' Whether pnlCalendar is visible decides which pair of fields gets filled:
                   ' calendar date and time, or time scale and estimate.
                   If d.pnlCalendar.Visible Then
                       d.txtDate.Text = parts(0)
                       d.txtTime.Text = parts(1)
                   Else
                       d.txtTimeScale.Text = parts(0)
                       d.txtEstim.Text = parts(1)
                   End If
                   d.btnOK.PerformClick()
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub NewSourceFilledAsUserGivesTheSourceTheTabWrites()
        Dim dlg As New frmSourceInfo(New SourceClass)
        dlg.Show()
        dlg.txtScale.Text = "24000"
        dlg.cboxMedia.Text = "paper"
        dlg.cboxCurrent.Text = "ground condition"
        dlg.txtCiteAbbrv.Text = "USGS 1998"
        dlg.txtContrib.Text = "road network"
        ' A new source starts as a calendar range: the begin and end dialogs open in turn.
        Assert.True(dlg.rdoTLocal.Checked)
        Assert.True(dlg.rdoTRange.Checked)
        Dim shown = UI.Answering(Sub() dlg.btnAddTime.PerformClick(),
                                 answer:=FillDates(New Queue(Of String)({"19980101|", "19981231|1200"})))
        Assert.Empty(shown)
        Assert.Equal(New Object() {"begin: 19980101  end: 19981231"}, dlg.lboxTime.Items.Cast(Of Object).ToArray())
        dlg.btnOK.PerformClick()

        Assert.True(dlg.getUpdated())
        Dim src As SourceClass = dlg.getSource
        Assert.Equal("24000", src.ScaleDenom)
        Assert.Equal("paper", src.Media)
        Assert.Equal("ground condition", src.Currentness)
        Assert.Equal("USGS 1998", src.CiteAbbrv)
        Assert.Equal("road network", src.Contrib)
        Assert.True(src.Gregorian)
        Assert.False(src.boolSingle)
        Assert.True(src.boolRange)
        Assert.Equal(2, src.TimePeriod.Count)

        ' The time period as frmTabLineage.editXMLFile writes it.
        Assert.Equal("<timeinfo><rngdates><begdate>19980101</begdate><begtime></begtime>" &
                     "<enddate>19981231</enddate><endtime>1200</endtime></rngdates></timeinfo>",
                     New EditXML().createTimeInfo(src.TimePeriod, src.boolSingle, src.boolRange))
    End Sub

    <Fact>
    Public Sub GeologicMultipleDatesAndSingleDate()
        Dim dlg As New frmSourceInfo(New SourceClass)
        dlg.Show()
        dlg.txtCiteAbbrv.Text = "Geo"
        dlg.rdoTGeol.Checked = True
        dlg.rdoTMult.Checked = True
        ' Both adds draw from the same queue, so Jurassic goes to the first window and Cretaceous
        ' to the second.
        Dim ages As New Queue(Of String)({"ICS 2020|Jurassic", "ICS 2020|Cretaceous"})
        UI.Answering(Sub() dlg.btnAddTime.PerformClick(), answer:=FillDates(ages))
        UI.Answering(Sub() dlg.btnAddTime.PerformClick(), answer:=FillDates(ages))
        Assert.Equal(New Object() {"ICS 2020  Jurassic", "ICS 2020  Cretaceous"}, dlg.lboxTime.Items.Cast(Of Object).ToArray())
        dlg.btnOK.PerformClick()
        Dim src = dlg.getSource
        Assert.False(src.Gregorian)
        ' Geologic multiple dates are reported with both boolSingle and boolRange set to True.
        Assert.True(src.boolSingle)
        Assert.True(src.boolRange)
        ' Item(1) is the first entry, so Item(2) is the second age added.
        Assert.Equal("Cretaceous", CType(src.TimePeriod.Item(2), GeolAge).Estim)

        ' A single date takes one entry only.
        Dim dlg2 As New frmSourceInfo(New SourceClass)
        dlg2.Show()
        dlg2.txtCiteAbbrv.Text = "One"
        dlg2.rdoTSingle.Checked = True
        UI.Answering(Sub() dlg2.btnAddTime.PerformClick(), answer:=FillDates(New Queue(Of String)({"2001|"})))
        ' With no answer given, a second add on a single-date source yields exactly one refusal
        ' text.
        Dim shown = UI.Answering(Sub() dlg2.btnAddTime.PerformClick())
        Assert.Single(shown)
        Assert.Contains("already has its date", shown(0))
        dlg2.btnOK.PerformClick()
        Assert.True(dlg2.getSource.boolSingle)
        Assert.False(dlg2.getSource.boolRange)
        Assert.Equal("2001", CType(dlg2.getSource.TimePeriod.Item(1), SngDateTime).SngDate)
    End Sub

    <Fact>
    Public Sub RefusesEmptyAbbreviationBadScaleAndMissingDates()
        Dim dlg As New frmSourceInfo(New SourceClass)
        dlg.Show()
        dlg.txtCiteAbbrv.Text = "  "
        Dim shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
        Assert.Single(shown)
        Assert.Contains("Source Citation Abbreviation", shown(0))
        Assert.False(dlg.getUpdated())

        dlg.txtCiteAbbrv.Text = "A"
        ' Each scale is tried on its own while the abbreviation is valid. An empty scale later
        ' passes this check.
        For Each bad In {"1", "0", "-5", "abc", "12.5"}
            dlg.txtScale.Text = bad
            shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
            Assert.Single(shown)
            Assert.Contains("Scale Denominator", shown(0))
            Assert.False(dlg.getUpdated())
        Next

        ' A range without its dates cannot be written by createTimeInfo.
        dlg.txtScale.Text = ""
        ' With the scale emptied, the only failure left is the range that has no dates.
        shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
        Assert.Single(shown)
        Assert.Contains("Time Period", shown(0))
        Assert.False(dlg.getUpdated())
        dlg.Dispose()
    End Sub

    <Fact>
    Public Sub CancelLeavesTheSourceUnchanged()
        Dim orig As New SourceClass
        orig.CiteAbbrv = "Old"
        orig.boolSingle = True
        orig.boolRange = False
        Dim d As New SngDateTime
        d.SngDate = "1990"
        orig.TimePeriod.Add(d)

        Dim dlg As New frmSourceInfo(orig)
        dlg.Show()
        Assert.True(dlg.rdoTSingle.Checked)
        ' A single date is listed as the date followed by two spaces and its empty time.
        Assert.Equal("1990  ", CStr(dlg.lboxTime.Items(0)))
        dlg.txtCiteAbbrv.Text = "New"
        ' The edit changes the dialog's working entry; orig still holds 1990 after Cancel.
        UI.Answering(Sub() dlg.btnEditTime.PerformClick(), answer:=FillDates(New Queue(Of String)({"2000|"})))
        dlg.rdoTMult.Checked = True
        dlg.btnCancel.PerformClick()

        Assert.False(dlg.getUpdated())
        ' Cancel returns the very object that was passed in.
        Assert.Same(orig, dlg.getSource)
        Assert.Equal("Old", orig.CiteAbbrv)
        Assert.True(orig.boolSingle)
        Assert.Equal(1, orig.TimePeriod.Count)
        Assert.Equal("1990", CType(orig.TimePeriod.Item(1), SngDateTime).SngDate)

        ' OK gives a new source; the one passed in still stays as it was.
        Dim dlg2 As New frmSourceInfo(orig)
        dlg2.Show()
        UI.Answering(Sub() dlg2.btnEditTime.PerformClick(), answer:=FillDates(New Queue(Of String)({"2000|"})))
        dlg2.btnOK.PerformClick()
        ' OK builds a new SourceClass, so the edited date 2000 is seen only through getSource.
        Assert.NotSame(orig, dlg2.getSource)
        Assert.Equal("2000", CType(dlg2.getSource.TimePeriod.Item(1), SngDateTime).SngDate)
        Assert.Equal("1990", CType(orig.TimePeriod.Item(1), SngDateTime).SngDate)
    End Sub

End Class
