Imports System.Text.RegularExpressions

Public Class frmCiteInfo
    ' Instance fields: the dialog can open inside other dialogs.
    Private bUpdate As Boolean = False
    Private oNewCite As CiteInfo
    Private oNewLWC As CiteInfo
    Private bNewLWC As Boolean
    Private iStyle As Integer
    ' The twelve boxes of each citation, in the order showCite and readCite use.
    Private txtCite() As TextBox
    Private txtLWC() As TextBox

    ' Publication time form for time style 1 local, 2 local with differential factor, 3 universal.
    Private Shared sTimeForm() As String = {"hhmmss", "hhmmss+hhmm", "hhmmssZ"}
    Private Shared sTimePattern() As String = {"^\d{6}\d*$", "^\d{6}\d*[+-]\d{4}$", "^\d{6}\d*Z$"}

    ''' <summary>
    ''' Works on copies, so Cancel leaves the caller's citations as they were.
    ''' </summary>
    Public Sub New(ByVal oCite As CiteInfo, ByVal oLWC As CiteInfo, ByVal bLWC As Boolean, ByVal iTimeStyle As Integer)
        InitializeComponent()
        oNewCite = oCite.clone()
        oNewLWC = oLWC.clone()
        bNewLWC = bLWC
        If iTimeStyle < 1 Or iTimeStyle > 3 Then iTimeStyle = 1
        iStyle = iTimeStyle
        txtCite = New TextBox() {txtOrigin, txtPubDate, txtPubTime, txtTitle, txtEdition, txtGeoform, _
            txtSerName, txtIssue, txtPubPlace, txtPublish, txtOtherCit, txtOnlink}
        txtLWC = New TextBox() {txtLOrigin, txtLPubDate, txtLPubTime, txtLTitle, txtLEdition, txtLGeoform, _
            txtLSerName, txtLIssue, txtLPubPlace, txtLPublish, txtLOtherCit, txtLOnlink}
    End Sub

    Private Sub frmCiteInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblPubTime.Text = "Publication time (" & sTimeForm(iStyle - 1) & ")"
        showCite(oNewCite, txtCite)
        showCite(oNewLWC, txtLWC)
        chkLWC.Checked = bNewLWC
        setLWCEnabled()
    End Sub

    Private Sub showCite(ByVal c As CiteInfo, ByVal t() As TextBox)
        Dim s() As String = {c.Author, c.PubDate, c.PubTime, c.Title, c.Edition, c.Geoform, _
            c.SerialName, c.Issue, c.PubPlace, c.Publisher, c.OtherCit, c.URLink}
        For i As Integer = 0 To 11
            t(i).Text = s(i)
        Next
    End Sub

    Private Function readCite(ByVal t() As TextBox) As CiteInfo
        Dim c As New CiteInfo
        c.Author = joinLines(t(0).Text)
        c.PubDate = t(1).Text.Trim
        c.PubTime = t(2).Text.Trim
        c.Title = t(3).Text.Trim
        c.Edition = t(4).Text.Trim
        c.Geoform = t(5).Text.Trim
        c.SerialName = t(6).Text.Trim
        c.Issue = t(7).Text.Trim
        c.PubPlace = t(8).Text.Trim
        c.Publisher = t(9).Text.Trim
        c.OtherCit = t(10).Text.Trim
        c.URLink = joinLines(t(11).Text)
        Return c
    End Function

    ''' <summary>
    ''' One entry a line: drops blank lines and joins the rest with CrLf, as openCite stores
    ''' originators.
    ''' </summary>
    Private Function joinLines(ByVal s As String) As String
        Dim sLines As New List(Of String)
        For Each sLine As String In s.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
            If sLine.Trim <> "" Then sLines.Add(sLine.Trim)
        Next
        Return String.Join(vbCrLf, sLines.ToArray())
    End Function

    ''' <summary>
    ''' Shows an error and returns False when a required entry is empty or the time has the wrong form.
    ''' </summary>
    Private Function checkCite(ByVal t() As TextBox, ByVal sWhich As String) As Boolean
        Dim sMsg As String = ""
        Dim sTime As String = t(2).Text.Trim
        If joinLines(t(0).Text) = "" Then sMsg &= "Originator is required." & vbCrLf
        If t(1).Text.Trim = "" Then sMsg &= "Publication date is required." & vbCrLf
        If t(3).Text.Trim = "" Then sMsg &= "Title is required." & vbCrLf
        If sTime <> "" And sTime <> "Unknown" And Not Regex.IsMatch(sTime, sTimePattern(iStyle - 1)) Then
            sMsg &= "Publication time must have the form " & sTimeForm(iStyle - 1) & "." & vbCrLf
        End If
        If sMsg = "" Then Return True
        MessageBox.Show(sMsg, sWhich & " error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return False
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not checkCite(txtCite, "Citation") Then Exit Sub
        If chkLWC.Checked Then
            If Not checkCite(txtLWC, "Larger work citation") Then Exit Sub
            oNewLWC = readCite(txtLWC)
        End If
        ' Without a larger work, getNewLWC returns the copy of the one passed in.
        oNewCite = readCite(txtCite)
        bNewLWC = chkLWC.Checked
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub

    Private Sub chkLWC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLWC.CheckedChanged
        setLWCEnabled()
    End Sub

    Private Sub setLWCEnabled()
        For Each t As TextBox In txtLWC
            t.Enabled = chkLWC.Checked
        Next
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getNewCite() As CiteInfo
        Return oNewCite
    End Function

    Public Function getLWC() As Boolean
        Return bNewLWC
    End Function

    Public Function getNewLWC() As CiteInfo
        Return oNewLWC
    End Function
End Class
