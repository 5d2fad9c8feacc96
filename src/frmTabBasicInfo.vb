Public Class frmTabBasicInfo

    ''' <summary>
    ''' Shared, so frmMain fills and reads them through the class name. IDtimeper holds SngDateTime
    ''' items when rdoTLocal is checked and GeolAge items when rdoTGeol is: 1 for a single date,
    ''' begin and end for a range, any number for multiple dates, none when unknown.
    ''' </summary>
    Public Shared objCitation As New CiteInfo
    Public Shared objCitationLWork As New CiteInfo
    Public Shared bCitationLWork As Boolean = False
    Public Shared IDtimeper As New Collection
    Dim editNode As New EditXML

    ''' <summary>
    ''' Only this routine writes the tab into the document; no handler that clrIDinfo can fire
    ''' calls it.
    ''' </summary>
    Public Sub editXMLFile()
        Dim bSingle, bRange As Boolean
        Dim sTime As String

        ' The second path matches nothing, so Add puts the citation first in idinfo.
        editNode.Remove("/metadata/idinfo", "citation")
        editNode.Add("/metadata/idinfo", "citation", "citation", editNode.createCiteInfo(objCitation, bCitationLWork, objCitationLWork))

        editNode.Edit("/metadata/idinfo/descript/abstract", txtAbstract.Text.Trim)
        editNode.Edit("/metadata/idinfo/descript/purpose", txtPurpose.Text.Trim)
        editNode.Edit("/metadata/idinfo/descript/supplinf", txtSupplInfo.Text.Trim)

        timeFlags(bSingle, bRange)
        ' An unknown period, or one still missing its dates, is written as a single calendar date
        ' "Unknown", which openTimeInfo reads back as unknown.
        If Not frmTimePeriod.isComplete(IDtimeper, bSingle, bRange) Then
            sTime = "<timeinfo><sngdate><caldate>Unknown</caldate></sngdate></timeinfo>"
        ElseIf rdoTLocal.Checked Then
            sTime = editNode.createTimeInfo(IDtimeper, bSingle, bRange)
        Else
            sTime = editNode.createGeoTimeInfo(IDtimeper, bSingle, bRange)
        End If
        editNode.Remove("/metadata/idinfo", "timeperd")
        editNode.Add("/metadata/idinfo", "/descript", "timeperd", sTime & "<current>" & cboxCurRef.Text & "</current>")

        editNode.Edit("/metadata/idinfo/status/progress", lboxProg.Text)
        editNode.Edit("/metadata/idinfo/status/update", cboxUpdate.Text)
    End Sub

    Private Sub frmTabBasicInfo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
        editXMLFile()
    End Sub

    Private Sub btnIDCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIDCite.Click
        Dim dlg As New frmCiteInfo(objCitation, objCitationLWork, bCitationLWork, frmMain.getTimeStyle())
        dlg.ShowDialog()
        ' A cancelled dialog keeps the citation shown.
        If dlg.getUpdated Then
            objCitation = dlg.getNewCite
            bCitationLWork = dlg.getLWC
            objCitationLWork = dlg.getNewLWC
            txtIDCiteAuth.Text = objCitation.Author
            txtIDCiteDate.Text = objCitation.PubDate
            txtIDCiteTitle.Text = objCitation.Title
        End If
    End Sub

#Region "Time period"
    ' Flags as createTimeInfo takes them: single (True, False), range (False, True),
    ' multiple (True, True), unknown (False, False).
    Private Sub timeFlags(ByRef bSingle As Boolean, ByRef bRange As Boolean)
        bSingle = rdoTSingle.Checked Or rdoTMult.Checked
        bRange = rdoTRange.Checked Or rdoTMult.Checked
    End Sub

    ''' <summary>
    ''' A new calendar/geologic choice or period kind starts an empty period. clrIDinfo and
    ''' openIDtime set these buttons before they fill the list, so this only empties it.
    ''' </summary>
    Private Sub rdoTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTLocal.CheckedChanged, rdoTGeol.CheckedChanged, rdoTUnknown.CheckedChanged, rdoTSingle.CheckedChanged, rdoTRange.CheckedChanged, rdoTMult.CheckedChanged
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        IDtimeper = New Collection
        lboxTime.Items.Clear()
        btnAddTime.Enabled = Not rdoTUnknown.Checked
        btnEditTime.Enabled = Not rdoTUnknown.Checked
        btnDelTime.Enabled = Not rdoTUnknown.Checked
    End Sub

    Private Sub btnAddTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTime.Click
        Dim bSingle, bRange As Boolean
        timeFlags(bSingle, bRange)
        frmTimePeriod.addTime(lboxTime, IDtimeper, rdoTLocal.Checked, bSingle, bRange)
    End Sub

    Private Sub btnEditTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTime.Click
        Dim bSingle, bRange As Boolean
        timeFlags(bSingle, bRange)
        frmTimePeriod.editTime(lboxTime, IDtimeper, bSingle, bRange)
    End Sub

    Private Sub btnDelTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTime.Click
        Dim bSingle, bRange As Boolean
        timeFlags(bSingle, bRange)
        frmTimePeriod.deleteTime(lboxTime, IDtimeper, bSingle, bRange)
    End Sub
#End Region

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        Dim dialog As New dialog_help("BasicInfo")
        dialog.ShowDialog()
    End Sub
End Class
