Option Strict On
Option Explicit On

Public Class frmTabDistributors

    ''' <summary>
    ''' Item n of cDistrib backs list box row n - 1. The other three are pools that objects refer
    ''' to by 1-based position (DistributorClass.StdOrderColl, StdOrderClass.DigitalForms,
    ''' DigitalOrderClass.TransOptions), so their entries are never removed, only unreferenced.
    ''' </summary>
    Public Shared cDistrib As New Collection
    Public Shared cStdOrderProc As New Collection
    Public Shared cDigitalForm As New Collection
    Public Shared cDTransOpt As New Collection

    Private EditNode As New EditXML
    ' True while the text boxes are filled from a distributor, so TextChanged stores nothing.
    Private bShowing As Boolean = False

#Region "Distributors"
    ''' <summary>
    ''' The list row text, as openDistrib writes it.
    ''' </summary>
    Private Function rowText(ByVal d As DistributorClass) As String
        If d.Distributor.PrimaryPerson Then Return "Distributor, person: " & d.Distributor.Person
        Return "Distributor, organization: " & d.Distributor.Organization
    End Function

    ''' <summary>
    ''' The selected distributor, or Nothing when no row is selected. initDI replaces cDistrib
    ''' before it clears the list, hence the bound check.
    ''' </summary>
    Private Function selDistrib() As DistributorClass
        Dim i As Integer = lboxDistrib.SelectedIndex
        If i < 0 OrElse i >= cDistrib.Count Then Return Nothing
        Return CType(cDistrib(i + 1), DistributorClass)
    End Function

    ''' <summary>
    ''' Shows the selected distributor's fields; empty and disabled when none is selected. Never
    ''' writes the document, as it runs while initDI clears the list.
    ''' </summary>
    Private Sub showDistrib()
        Dim d As DistributorClass = selDistrib()
        btnEditDistrib.Enabled = d IsNot Nothing
        btnDelDistrib.Enabled = d IsNot Nothing
        pnlDistrib.Enabled = d IsNot Nothing
        If d Is Nothing Then d = New DistributorClass

        bShowing = True
        txtResDesc.Text = d.ResourceDesc
        txtLiability.Text = d.Liability
        txtCustom.Text = d.CustomOrder
        txtTechReq.Text = d.TechReq
        ' Flags as createTimeInfo takes them; none is checked for (False, False).
        rdoTSingle.Checked = False
        rdoTRange.Checked = False
        rdoTMult.Checked = False
        If d.boolSingle And d.boolRange Then
            rdoTMult.Checked = True
        ElseIf d.boolSingle Then
            rdoTSingle.Checked = True
        ElseIf d.boolRange Then
            rdoTRange.Checked = True
        End If
        frmTimePeriod.showTime(lboxTime, d.TimeAvail, d.boolSingle, d.boolRange)
        bShowing = False
        showStdOrders(d)
    End Sub

    Private Sub lboxDistrib_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxDistrib.SelectedIndexChanged
        showDistrib()
    End Sub

    ''' <summary>
    ''' Items.Clear in initDI need not raise SelectedIndexChanged, so the fields are shown again
    ''' whenever the tab is entered.
    ''' </summary>
    Private Sub frmTabDistributors_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        showDistrib()
    End Sub

    Private Sub txtDistrib_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResDesc.TextChanged, txtLiability.TextChanged, txtCustom.TextChanged, txtTechReq.TextChanged
        Dim d As DistributorClass = selDistrib()
        If bShowing OrElse d Is Nothing Then Exit Sub
        d.ResourceDesc = txtResDesc.Text.Trim
        d.Liability = txtLiability.Text.Trim
        d.CustomOrder = txtCustom.Text.Trim
        d.TechReq = txtTechReq.Text.Trim
    End Sub

    Private Sub btnAddDistrib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDistrib.Click
        Dim d As New DistributorClass
        Dim f As New frmContact(d.Distributor, 1)
        f.ShowDialog()
        ' A cancelled dialog adds nothing.
        If f.getUpdated() Then
            d.Distributor = f.getConInfo()
            cDistrib.Add(d)
            lboxDistrib.Items.Add(rowText(d))
            ' The new row is selected, so its other fields can be typed at once.
            lboxDistrib.SelectedIndex = lboxDistrib.Items.Count - 1
            editXMLFile()
        End If
    End Sub

    Private Sub btnEditDistrib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditDistrib.Click
        Dim idx As Integer = lboxDistrib.SelectedIndex
        ' With a single entry it is edited even when nothing is selected.
        If lboxDistrib.Items.Count = 1 Then idx = 0
        If idx = -1 Then
            MessageBox.Show("No distributor selected for editing!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim d As DistributorClass = CType(cDistrib(idx + 1), DistributorClass)
        Dim f As New frmContact(d.Distributor, 2)
        f.ShowDialog()
        If f.getUpdated() Then
            d.Distributor = f.getConInfo()
            lboxDistrib.Items(idx) = rowText(d)
            lboxDistrib.SelectedIndex = idx
            editXMLFile()
        End If
    End Sub

    Private Sub btnDelDistrib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelDistrib.Click
        Dim idx As Integer = lboxDistrib.SelectedIndex
        If idx = -1 Then
            MessageBox.Show("No distributor selected for deletion!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Nothing refers to cDistrib by position, so its entry goes with the row. Its standard
        ' orders stay in the pool, unreferenced.
        cDistrib.Remove(idx + 1)
        lboxDistrib.Items.RemoveAt(idx)
        showDistrib()
        editXMLFile()
    End Sub
#End Region

#Region "Standard orders"
    ''' <summary>
    ''' One row per entry of the distributor's StdOrderColl, in its order.
    ''' </summary>
    Private Sub showStdOrders(ByVal d As DistributorClass)
        lboxStdOrder.Items.Clear()
        For Each pos As Object In d.StdOrderColl
            Dim o As StdOrderClass = CType(cStdOrderProc(CInt(pos)), StdOrderClass)
            If o.NonDigitalForm <> "" Then
                lboxStdOrder.Items.Add("Non-digital form: " & o.NonDigitalForm & ", fees: " & o.Fees)
            Else
                lboxStdOrder.Items.Add("Digital forms: " & o.DigitalForms.Count & ", fees: " & o.Fees)
            End If
        Next
        btnEditStdOrder.Enabled = False
        btnDelStdOrder.Enabled = False
    End Sub

    Private Sub lboxStdOrder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxStdOrder.SelectedIndexChanged
        btnEditStdOrder.Enabled = lboxStdOrder.SelectedIndex >= 0
        btnDelStdOrder.Enabled = lboxStdOrder.SelectedIndex >= 0
    End Sub

    Private Sub btnAddStdOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddStdOrder.Click
        Dim d As DistributorClass = selDistrib()
        If d Is Nothing Then Exit Sub
        Dim f As New frmStdOrder(New StdOrderClass)
        f.ShowDialog()
        If f.getUpdated() Then
            cStdOrderProc.Add(f.getStdOrder())
            d.StdOrderColl.Add(cStdOrderProc.Count)
            showStdOrders(d)
            editXMLFile()
        End If
    End Sub

    Private Sub btnEditStdOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditStdOrder.Click
        Dim d As DistributorClass = selDistrib()
        Dim idx As Integer = lboxStdOrder.SelectedIndex
        If d Is Nothing OrElse idx = -1 Then
            MessageBox.Show("No standard order selected for editing!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim pos As Integer = CInt(d.StdOrderColl(idx + 1))
        Dim o As StdOrderClass = CType(cStdOrderProc(pos), StdOrderClass)
        ' frmStdOrder works on its own list of digital forms and writes the order only on OK,
        ' so Cancel leaves the order as it was.
        Dim f As New frmStdOrder(o)
        f.ShowDialog()
        If f.getUpdated() Then
            ' Replaced in place: inserted before the old entry, which is then removed.
            cStdOrderProc.Add(f.getStdOrder(), , pos)
            cStdOrderProc.Remove(pos + 1)
            showStdOrders(d)
            editXMLFile()
        End If
    End Sub

    Private Sub btnDelStdOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelStdOrder.Click
        Dim d As DistributorClass = selDistrib()
        Dim idx As Integer = lboxStdOrder.SelectedIndex
        If d Is Nothing OrElse idx = -1 Then
            MessageBox.Show("No standard order selected for deletion!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Only the reference goes; the entry stays in cStdOrderProc, so other positions hold.
        d.StdOrderColl.Remove(idx + 1)
        showStdOrders(d)
        editXMLFile()
    End Sub
#End Region

#Region "Available time period"
    ' The distributor's flags are createTimeInfo's: single (True, False), range (False, True),
    ' multiple (True, True), none (False, False). availabl holds calendar dates only.

    ''' <summary>
    ''' A new period kind starts an empty period. The flags come from the button being checked,
    ''' whatever the order in which its siblings are unchecked.
    ''' </summary>
    Private Sub rdoTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTSingle.CheckedChanged, rdoTRange.CheckedChanged, rdoTMult.CheckedChanged
        Dim d As DistributorClass = selDistrib()
        If bShowing OrElse d Is Nothing OrElse Not CType(sender, RadioButton).Checked Then Exit Sub
        d.boolSingle = sender IsNot rdoTRange
        d.boolRange = sender IsNot rdoTSingle
        d.TimeAvail = New Collection
        lboxTime.Items.Clear()
    End Sub

    Private Sub btnAddTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTime.Click
        Dim d As DistributorClass = selDistrib()
        If d Is Nothing Then Exit Sub
        If Not (d.boolSingle Or d.boolRange) Then
            MessageBox.Show("Choose Single Date, Range of Dates or Multiple Dates first!", "Time period error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        frmTimePeriod.addTime(lboxTime, d.TimeAvail, True, d.boolSingle, d.boolRange)
        editXMLFile()
    End Sub

    Private Sub btnEditTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTime.Click
        Dim d As DistributorClass = selDistrib()
        If d Is Nothing Then Exit Sub
        frmTimePeriod.editTime(lboxTime, d.TimeAvail, d.boolSingle, d.boolRange)
        editXMLFile()
    End Sub

    Private Sub btnDelTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTime.Click
        Dim d As DistributorClass = selDistrib()
        If d Is Nothing Then Exit Sub
        frmTimePeriod.deleteTime(lboxTime, d.TimeAvail, d.boolSingle, d.boolRange)
        editXMLFile()
    End Sub
#End Region

#Region "Metadata Processing"
    ''' <summary>
    ''' Rewrites every distinfo from cDistrib. With no distributor none is written, as an empty
    ''' distinfo would reopen as a blank distributor.
    ''' </summary>
    Public Sub editXMLFile()
        Dim i As Integer
        EditNode.Remove("/metadata", "distinfo")
        ' Each one goes in right after eainfo, so the reverse loop leaves them in list order.
        For i = cDistrib.Count To 1 Step -1
            EditNode.Add("/metadata", "/eainfo", "distinfo", distXML(CType(cDistrib(i), DistributorClass)))
        Next
    End Sub

    ''' <summary>
    ''' One element with its text escaped, as openDistrib and the readers it calls take InnerText.
    ''' </summary>
    Private Function elem(ByVal sName As String, ByVal sValue As String) As String
        Return "<" & sName & ">" & System.Security.SecurityElement.Escape(sValue) & "</" & sName & ">"
    End Function

    ''' <summary>
    ''' One element per non-empty item of a list joined with frmMain.sKdelim.
    ''' </summary>
    Private Function elems(ByVal sName As String, ByVal sList As String) As String
        Dim s As String = ""
        For Each sItem As String In Split(sList, frmMain.sKdelim)
            If sItem <> "" Then s &= elem(sName, sItem)
        Next
        Return s
    End Function

    Private Function distXML(ByVal d As DistributorClass) As String
        Dim s As String = "<distrib>" & EditNode.createContactInfo(d.Distributor) & "</distrib>"
        s &= elem("resdesc", d.ResourceDesc) & elem("distliab", d.Liability)
        For Each pos As Object In d.StdOrderColl
            s &= "<stdorder>" & stdXML(CType(cStdOrderProc(CInt(pos)), StdOrderClass)) & "</stdorder>"
        Next
        s &= elem("custom", d.CustomOrder) & elem("techpreq", d.TechReq)
        ' createTimeInfo reads item 1 (single or multiple dates) or items 1 and 2 (range).
        If (d.boolSingle Or d.boolRange) AndAlso d.TimeAvail.Count >= If(d.boolSingle, 1, 2) Then
            s &= "<availabl>" & EditNode.createTimeInfo(d.TimeAvail, d.boolSingle, d.boolRange) & "</availabl>"
        End If
        Return s
    End Function

    Private Function stdXML(ByVal o As StdOrderClass) As String
        Dim s As String = ""
        ' An empty nondig is never written: on reopen it would hide every digform.
        If o.NonDigitalForm <> "" Then
            s = elem("nondig", o.NonDigitalForm)
        Else
            For Each pos As Object In o.DigitalForms
                s &= digXML(CType(cDigitalForm(CInt(pos)), DigitalOrderClass))
            Next
        End If
        Return s & elem("fees", o.Fees) & elem("ordering", o.Instructions) & elem("turnarnd", o.Turnaround)
    End Function

    Private Function digXML(ByVal g As DigitalOrderClass) As String
        Dim s As String = "<digform><digtinfo>" & elem("formname", g.FormatName)
        ' These are written only when filled: an empty formvern hides formverd, an empty formspec
        ' brings a placeholder version and an empty transize a warning on reopen.
        If g.FormatVNum <> "" Then
            s &= elem("formvern", g.FormatVNum)
        ElseIf g.FormatVDate <> "" Then
            s &= elem("formverd", g.FormatVDate)
        End If
        If g.FormatSpec <> "" Then s &= elem("formspec", g.FormatSpec)
        ' frmASCII clears ASCIIstruct to leave the structure out.
        If g.ASCIIstruct Then s &= "<asciistr>" & asciiXML(g) & "</asciistr>"
        s &= elem("formcont", g.FormatInfo) & elem("filedec", g.Decompress)
        If g.TransferSize <> "" Then s &= elem("transize", g.TransferSize)
        s &= "</digtinfo>"
        For Each pos As Object In g.TransOptions
            s &= optXML(CType(cDTransOpt(CInt(pos)), DTransOption))
        Next
        Return s & "</digform>"
    End Function

    Private Function asciiXML(ByVal g As DigitalOrderClass) As String
        Dim s As String = elem("recdel", g.RecordDelim)
        ' The dialog's 0 header lines is none given, and openASCIIform would refuse it.
        If g.NumHeaders <> "" And g.NumHeaders <> "0" Then s &= elem("numheadl", g.NumHeaders)
        s &= elem("deschead", g.Header) & elem("orienta", g.Orientation) & elem("casesens", g.CaseSensitive)
        s &= elem("authent", g.Authentic)
        If g.QuoteChar <> "" Then s &= elem("quotech", g.QuoteChar)
        ' Each row is name £ missing value £ "width" or "delim" £ value. One of dfwidthd and
        ' dfwidth is always written, as reopening needs it.
        For Each sRow As String In g.DataFields
            Dim p() As String = Split(sRow, frmMain.sPdelim)
            s &= "<datafiel>" & elem("dfieldnm", p(0)) & elem("missingv", p(1))
            If p(2) = "delim" Then
                s &= elem("dfwidthd", p(3)) & "</datafiel>"
            Else
                s &= elem("dfwidth", p(3)) & "</datafiel>"
            End If
        Next
        Return s
    End Function

    ''' <summary>
    ''' Online is written first, as openDigitTrans reads it first. An option with neither flag is
    ''' left out, as openDigitTrans would drop it.
    ''' </summary>
    Private Function optXML(ByVal t As DTransOption) As String
        If t.boolOnline Then
            Return "<digtopt><onlinopt><computer><networka>" & elems("networkr", t.NetworkName) & "</networka></computer>" & _
                elem("accinstr", t.Access) & elem("oncomp", t.ComputerOS) & "</onlinopt></digtopt>"
        ElseIf t.boolOffline Then
            Dim s As String = "<digtopt><offoptn>" & elem("offmedia", t.OfflineMedia)
            If t.RecDensity <> "" Or t.DensityUnits <> "" Then
                s &= "<reccap>" & elems("recden", t.RecDensity) & elem("recdenu", t.DensityUnits) & "</reccap>"
            End If
            Return s & elems("recfmt", t.RecFormat) & elem("compat", t.Compatible) & "</offoptn></digtopt>"
        End If
        Return ""
    End Function
#End Region

    ''' <summary>
    ''' Leaving the tab writes the typed fields into the document.
    ''' </summary>
    Private Sub frmTabDistributors_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        editXMLFile()
    End Sub

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dlg_help As New dialog_help("Distributors")
        dlg_help.ShowDialog()
    End Sub
End Class
