Imports System.Xml

''' <summary>
''' Adds standard orders through frmTabDistributors and follows the nested windows (frmStdOrder,
''' frmDigitalForm, frmASCII, frmDataField) down to the stdorder element in frmMain.xmlDoc.
''' </summary>
Public Class StdOrderTests

    ' Mono's timer does not tick inside its own handler, so a dialog opened from an answered
    ' dialog is answered from a timer of its own.
    Private messages As New List(Of String)
    ''' <summary>
    ''' n counts frmDataField answers: the first becomes field1 with width 3, the second field2 with
    ''' delimiter ",".
    ''' </summary>
    Private n As Integer = 0

    ''' <summary>
    ''' A new record with the Distributors tab shown and one distributor selected.
    ''' </summary>
    Private Function DistributorsTab() As frmTabDistributors
        UI.NewRecordOn("frmTabDistributors")
        ' The collection and the list row are filled together and row 0 is selected, so the order
        ' buttons act on this distributor.
        Dim d As New DistributorClass
        d.Distributor.Organization = "Lake Office"
        frmTabDistributors.cDistrib.Add(d)
        frmMain.f61.lboxDistrib.Items.Add("Distributor, organization: Lake Office")
        frmMain.f61.lboxDistrib.SelectedIndex = 0
        Return frmMain.f61
    End Function

    Private Function SavedOrder() As XmlNode
        ' editXMLFile writes the tab into frmMain.xmlDoc first. The path yields Nothing when no
        ' stdorder exists, which the delete test relies on.
        frmMain.f61.editXMLFile()
        Return frmMain.xmlDoc.SelectSingleNode("/metadata/distinfo/stdorder")
    End Function

    Private Sub Nested(ByVal b As Button)
        ' Every nested window is answered by Answer, and its returned texts are added to messages,
        ' so a problem deep in the chain still fails AddOrder's check.
        messages.AddRange(UI.Answering(Sub() b.PerformClick(), DialogResult.Cancel, AddressOf Answer))
    End Sub

    ''' <summary>
    ''' A digital form "CSV" with an ASCII structure of two data fields and an online option.
    ''' </summary>
    Private Function Answer(ByVal w As Form) As Boolean
        If TypeOf w Is frmDigitalForm Then
            Dim g = CType(w, frmDigitalForm)
            g.txtName.Text = "CSV"
            g.txtVNum.Text = "1"
            g.txtSize.Text = "0.5"
            ' The ASCII structure is answered before OK so that it belongs to this digital form.
            Nested(g.btnASCII)
            g.rdoOnline.Checked = True
            ' The two addresses are separated by a blank line and padded; the file must get
            ' exactly two trimmed networkr entries.
            g.txtNetwork.Text = "https://lakes.example/d.csv" & vbCrLf & vbCrLf & " ftp://lakes.example/ "
            ' This single click is what leaves one entry in cDTransOpt.
            g.btnAddTrans.PerformClick()
            g.btnOK.PerformClick()
        ElseIf TypeOf w Is frmASCII Then
            Dim a = CType(w, frmASCII)
            ' Two field windows open in turn, and n tells them apart.
            Nested(a.btnAddField)
            Nested(a.btnAddField)
            a.rdoColumn.Checked = True
            a.btnOK.PerformClick()
        ElseIf TypeOf w Is frmDataField Then
            Dim t = CType(w, frmDataField)
            n += 1
            t.txtName.Text = "field" & n
            ' For n = 1, Width is checked with value "3"; for n = 2, Delimiter is checked with
            ' value ",".
            t.rdoWidth.Checked = (n = 1)
            t.rdoDelim.Checked = (n = 2)
            t.txtValue.Text = If(n = 1, "3", ",")
            t.btnOK.PerformClick()
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds a standard order through the tab: digital with one digital form, then made
    ''' non-digital when bAnalog.
    ''' </summary>
    Private Sub AddOrder(ByVal tab As frmTabDistributors, ByVal bAnalog As Boolean)
        messages.AddRange(UI.Answering(Sub() tab.btnAddStdOrder.PerformClick(), DialogResult.Cancel,
            Function(w As Form) As Boolean
                If Not TypeOf w Is frmStdOrder Then Return False
                Dim s = CType(w, frmStdOrder)
                s.rdoDigital.Checked = True
                ' The digital form is added while Digital is chosen. When bAnalog is set, the
                ' order is then switched to Analog, and the non-digital test expects that to drop
                ' the digital form.
                Nested(s.btnAddDigital)
                If bAnalog Then
                    s.rdoAnalog.Checked = True
                    s.txtAnalog.Text = "Paper maps"
                End If
                s.txtFees.Text = "None"
                s.btnOK.PerformClick()
                Return True
            End Function))
        ' This is checked after the whole chain, so texts from any nested window fail here too.
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub DigitalOrderWithAsciiAndOnlineOptionReachesTheFile()
        Dim tab = DistributorsTab()
        AddOrder(tab, False)
        Assert.Equal("Digital forms: 1, fees: None", tab.lboxStdOrder.Items(0))

        Dim so = SavedOrder()
        Assert.Equal("None", so("fees").InnerText)
        ' A digital order writes no nondig.
        Assert.Null(so("nondig"))
        Dim dt = so.SelectSingleNode("digform/digtinfo")
        Assert.Equal("CSV", dt("formname").InnerText)
        Assert.Equal("1", dt("formvern").InnerText)
        Assert.Equal("0.5", dt("transize").InnerText)
        Dim df = dt.SelectNodes("asciistr/datafiel")
        Assert.Equal(2, df.Count)
        ' The width goes to dfwidth and the delimiter to dfwidthd.
        Assert.Equal("field1|3", df(0)("dfieldnm").InnerText & "|" & df(0)("dfwidth").InnerText)
        Assert.Equal("field2|,", df(1)("dfieldnm").InnerText & "|" & df(1)("dfwidthd").InnerText)
        Dim nr = so.SelectNodes("digform/digtopt/onlinopt/computer/networka/networkr")
        Assert.Equal({"https://lakes.example/d.csv", "ftp://lakes.example/"}, nr.Cast(Of XmlNode).Select(Function(x) x.InnerText))
        Assert.Equal(1, frmTabDistributors.cDTransOpt.Count)

        ' Cancel leaves the order as it was, a digital form deleted in the dialog included.
        tab.lboxStdOrder.SelectedIndex = 0
        ' Deleting the digital form inside the dialog and then cancelling must leave one digform
        ' in the file.
        Assert.Empty(UI.Answering(Sub() tab.btnEditStdOrder.PerformClick(), DialogResult.Cancel,
            Function(w)
                Dim s = TryCast(w, frmStdOrder)
                If s Is Nothing Then Return False
                s.lboxDigital.SelectedIndex = 0
                s.btnDelDigital.PerformClick()
                s.btnCancel.PerformClick()
                Return True
            End Function))
        Assert.Equal(1, SavedOrder().SelectNodes("digform").Count)
    End Sub

    <Fact>
    Public Sub NonDigitalOrderReplacesDigitalForms()
        Dim tab = DistributorsTab()
        AddOrder(tab, True)
        Assert.Equal("Non-digital form: Paper maps, fees: None", tab.lboxStdOrder.Items(0))
        Dim so = SavedOrder()
        Assert.Equal("Paper maps", so("nondig").InnerText)
        ' Switching to Analog replaces digform with nondig.
        Assert.Null(so("digform"))

        ' Delete takes the order out of the file.
        tab.lboxStdOrder.SelectedIndex = 0
        tab.btnDelStdOrder.PerformClick()
        ' Deleting the only order leaves no stdorder, so SavedOrder returns Nothing.
        Assert.Null(SavedOrder())
    End Sub

    <Fact>
    Public Sub TheAvailableTimePeriodIsEnteredReopenedEditedAndDeleted()
        ' A range given to a new distributor is saved, and shown again once reopened.
        Dim tab = DistributorsTab()
        ' The range option is chosen before adding, so both dates form one range row.
        tab.rdoTRange.Checked = True
        UI.Answering(Sub() tab.btnAddTime.PerformClick(), DialogResult.Cancel, UI.Dates("20030501", "20030930"))
        Dim f = UI.MainWindow()
        Dim rng = MainWindowTests.SaveAs(f, "distrib-period.xml").SelectSingleNode("/metadata/distinfo/availabl/timeinfo/rngdates")
        Assert.Equal("20030501|20030930", rng("begdate").InnerText & "|" & rng("enddate").InnerText)
        ' Reopening the saved file reloads the distributor, and selecting it refills the time
        ' options and list.
        MainWindowTests.OpenFile(f, "distrib-period.xml")
        UI.ShowTab(f, "frmTabDistributors")
        tab.lboxDistrib.SelectedIndex = 0
        Assert.True(tab.rdoTRange.Checked)
        Assert.Equal({"begin: 20030501  end: 20030930"}, tab.lboxTime.Items.Cast(Of String).ToArray())

        ' An opened single date is edited, then deleted: no availabl is written.
        MainWindowTests.OpenFile(f, "data/entdist.xml")
        ' The second distributor in that file holds a single date.
        tab.lboxDistrib.SelectedIndex = 1
        Assert.True(tab.rdoTSingle.Checked)
        UI.Answering(Sub() tab.btnEditTime.PerformClick(), DialogResult.Cancel, UI.Dates("20040201"))
        ' A single date is listed as the date plus two spaces for its empty time.
        Assert.Equal({"20040201  "}, tab.lboxTime.Items.Cast(Of String).ToArray())
        ' The edited date is already in frmMain.xmlDoc before any save.
        Assert.Equal("20040201", frmMain.xmlDoc.SelectSingleNode("//availabl/timeinfo/sngdate/caldate").InnerText)
        tab.lboxTime.SelectedIndex = 0
        tab.btnDelTime.PerformClick()
        ' With the only date deleted, no availabl element is saved.
        Assert.Null(MainWindowTests.SaveAs(f, "distrib-nodate.xml").SelectSingleNode("//availabl"))
    End Sub

    <Fact>
    Public Sub DataFieldRefusesAWidthOfZero()
        ' "£££" is an empty entry of four parts. getDataField returns it unchanged until an OK
        ' succeeds.
        Dim dlg As New frmDataField("£££")
        dlg.Show()
        dlg.txtName.Text = "depth"
        dlg.rdoWidth.Checked = True
        dlg.txtValue.Text = "0"
        ' A width of 0 yields one text naming Width and leaves getUpdated False.
        Dim shown = UI.Answering(Sub() dlg.btnOK.PerformClick())
        Assert.Single(shown)
        Assert.Contains("Width", shown(0))
        Assert.False(dlg.getUpdated())
        Assert.Equal("£££", dlg.getDataField())

        dlg.txtValue.Text = "4"
        Assert.Empty(UI.Answering(Sub() dlg.btnOK.PerformClick()))
        Assert.True(dlg.getUpdated())
        ' The parts are the name, an empty second part, the option word and the value: "depth",
        ' "", "width", "4".
        Assert.Equal("depth££width£4", dlg.getDataField())
    End Sub
End Class
