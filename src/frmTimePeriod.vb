''' <summary>
''' Edits one date of a time period: a SngDateTime (calendar date and time of day) or a GeolAge
''' (geologic age and its citations). The object passed in is not changed; OK makes a new one,
''' returned by getTime. The Shared routines below keep a period's collection and its list box in
''' step, for frmTabBasicInfo and frmSourceInfo alike.
''' </summary>
Public Class frmTimePeriod

    Private bUpdate As Boolean
    Private oTime As Object
    ' Working copy of a geologic age; its citations change here at once, the caller's only on OK.
    Private oGeol As GeolAge

    Public Sub New(ByVal oInTime As Object, ByVal sTitle As String)
        InitializeComponent()
        oTime = oInTime
        bUpdate = False
        Me.Text = sTitle
        If TypeOf oInTime Is GeolAge Then
            Dim oAge As GeolAge = CType(oInTime, GeolAge)
            oGeol = New GeolAge
            oGeol.TimeScale = oAge.TimeScale
            oGeol.Estim = oAge.Estim
            oGeol.Uncert = oAge.Uncert
            oGeol.Explain = oAge.Explain
            Dim j As Integer
            For j = 1 To oAge.GCiteCount
                oGeol.GCiteAdd()
                oGeol.GCiteUpdate(oAge.GCiteFetch(j), j)
                oGeol.GLWCUpdate(oAge.GCbFetchLWC(j), oAge.GCiteFetchLWC(j), j)
                lboxCite.Items.Add(oAge.GCiteFetch(j).Author & ":  " & oAge.GCiteFetch(j).Title)
            Next
            txtTimeScale.Text = oGeol.TimeScale
            txtEstim.Text = oGeol.Estim
            txtUncert.Text = oGeol.Uncert
            txtExplain.Text = oGeol.Explain
            pnlCalendar.Visible = False
        Else
            Dim oDate As SngDateTime = CType(oInTime, SngDateTime)
            txtDate.Text = oDate.SngDate
            txtTime.Text = oDate.TimeOfDay
            pnlGeol.Visible = False
            ' Buttons are anchored to the bottom, so they follow the shorter form.
            Me.ClientSize = New Size(Me.ClientSize.Width, pnlCalendar.Bottom + 41)
        End If
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function
    Public Function getTime() As Object
        Return oTime
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If oGeol Is Nothing Then
            If txtDate.Text.Trim = "" Then
                MessageBox.Show("Need a Calendar Date!", "Time period error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim oDate As New SngDateTime
            oDate.SngDate = txtDate.Text.Trim
            oDate.TimeOfDay = txtTime.Text.Trim
            oTime = oDate
        Else
            If txtTimeScale.Text.Trim = "" Or txtEstim.Text.Trim = "" Then
                MessageBox.Show("Need the Geologic Time Scale and the Geologic Age Estimate!", "Time period error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            oGeol.TimeScale = txtTimeScale.Text.Trim
            oGeol.Estim = txtEstim.Text.Trim
            oGeol.Uncert = txtUncert.Text.Trim
            oGeol.Explain = txtExplain.Text.Trim
            oTime = oGeol
        End If
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub

#Region "Geologic citations"
    Private Sub btnAddCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCite.Click
        Dim oDlg As New frmCiteInfo(New CiteInfo, New CiteInfo, False, frmMain.getTimeStyle())
        oDlg.ShowDialog()
        If oDlg.getUpdated Then
            ' GCiteAdd first, so that GCiteCount is the index of the new empty slot.
            oGeol.GCiteAdd()
            Dim n As Integer = oGeol.GCiteCount
            oGeol.GCiteUpdate(oDlg.getNewCite, n)
            oGeol.GLWCUpdate(oDlg.getLWC, oDlg.getNewLWC, n)
            lboxCite.Items.Add(oDlg.getNewCite.Author & ":  " & oDlg.getNewCite.Title)
        End If
    End Sub

    Private Sub btnEditCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCite.Click
        Dim iSel As Integer = lboxCite.SelectedIndex
        If lboxCite.Items.Count = 1 Then iSel = 0
        If iSel = -1 Then
            MessageBox.Show("No Geologic Citation selected for editing!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Citations are numbered from 1, list rows from 0.
        Dim n As Integer = iSel + 1
        Dim oDlg As New frmCiteInfo(oGeol.GCiteFetch(n), oGeol.GCiteFetchLWC(n), oGeol.GCbFetchLWC(n), frmMain.getTimeStyle())
        oDlg.ShowDialog()
        If oDlg.getUpdated Then
            oGeol.GCiteUpdate(oDlg.getNewCite, n)
            oGeol.GLWCUpdate(oDlg.getLWC, oDlg.getNewLWC, n)
            lboxCite.Items.RemoveAt(iSel)
            lboxCite.Items.Insert(iSel, oDlg.getNewCite.Author & ":  " & oDlg.getNewCite.Title)
        End If
    End Sub

    Private Sub btnDelCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelCite.Click
        Dim iSel As Integer = lboxCite.SelectedIndex
        If iSel = -1 Then
            MessageBox.Show("No Geologic Citation selected for deletion!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        oGeol.GCiteRemove(iSel + 1)
        lboxCite.Items.RemoveAt(iSel)
    End Sub
#End Region

#Region "Time period lists"
    ' The period kind uses createTimeInfo's flags: single (True, False), range (False, True),
    ' multiple (True, True); (False, False) is none. The collection holds SngDateTime items for a
    ' calendar period and GeolAge items for a geologic one: 1 for single, begin and end for a
    ' range, any number for multiple.

    ''' <summary>
    ''' True when the collection holds what the period kind needs, so createTimeInfo can write it.
    ''' </summary>
    Public Shared Function isComplete(ByVal cTime As Collection, ByVal bSingle As Boolean, ByVal bRange As Boolean) As Boolean
        If bSingle And bRange Then Return cTime.Count > 0
        If bSingle Then Return cTime.Count = 1
        If bRange Then Return cTime.Count = 2
        Return False
    End Function

    ''' <summary>
    ''' List rows as openIDtime builds them: one per date, or one begin/end row for a range.
    ''' </summary>
    Public Shared Sub showTime(ByVal lbox As ListBox, ByVal cTime As Collection, ByVal bSingle As Boolean, ByVal bRange As Boolean)
        lbox.Items.Clear()
        If bRange And Not bSingle Then
            If cTime.Count = 2 Then lbox.Items.Add("begin: " & dateText(cTime.Item(1)) & "  end: " & dateText(cTime.Item(2)))
        Else
            Dim o As Object
            For Each o In cTime
                If TypeOf o Is GeolAge Then
                    lbox.Items.Add(CType(o, GeolAge).TimeScale & "  " & CType(o, GeolAge).Estim)
                Else
                    lbox.Items.Add(CType(o, SngDateTime).SngDate & "  " & CType(o, SngDateTime).TimeOfDay)
                End If
            Next
        End If
    End Sub

    Private Shared Function dateText(ByVal o As Object) As String
        If TypeOf o Is GeolAge Then Return CType(o, GeolAge).Estim
        Return CType(o, SngDateTime).SngDate
    End Function

    ''' <summary>
    ''' Opens the editor on one date; returns the new date, or Nothing on Cancel.
    ''' </summary>
    Private Shared Function askTime(ByVal o As Object, ByVal sTitle As String) As Object
        Dim oDlg As New frmTimePeriod(o, sTitle)
        oDlg.ShowDialog()
        If oDlg.getUpdated Then Return oDlg.getTime
        Return Nothing
    End Function

    Private Shared Function newTime(ByVal bGregorian As Boolean) As Object
        If bGregorian Then Return New SngDateTime
        Return New GeolAge
    End Function

    ''' <summary>
    ''' Adds a date, or the begin and end of a range (both or neither).
    ''' </summary>
    Public Shared Sub addTime(ByVal lbox As ListBox, ByVal cTime As Collection, ByVal bGregorian As Boolean, ByVal bSingle As Boolean, ByVal bRange As Boolean)
        If bSingle <> bRange And cTime.Count > 0 Then
            MessageBox.Show("This time period already has its date; edit it instead.", "Time period error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If bRange And Not bSingle Then
            Dim oBegin As Object = askTime(newTime(bGregorian), "Beginning Date")
            If oBegin Is Nothing Then Exit Sub
            Dim oEnd As Object = askTime(newTime(bGregorian), "Ending Date")
            If oEnd Is Nothing Then Exit Sub
            cTime.Add(oBegin)
            cTime.Add(oEnd)
        Else
            Dim oNew As Object = askTime(newTime(bGregorian), "Date")
            If oNew Is Nothing Then Exit Sub
            cTime.Add(oNew)
        End If
        showTime(lbox, cTime, bSingle, bRange)
    End Sub

    ''' <summary>
    ''' Edits the selected date; for a range, the begin and then the end.
    ''' </summary>
    Public Shared Sub editTime(ByVal lbox As ListBox, ByVal cTime As Collection, ByVal bSingle As Boolean, ByVal bRange As Boolean)
        Dim iSel As Integer = lbox.SelectedIndex
        If lbox.Items.Count = 1 Then iSel = 0
        If iSel = -1 Then
            MessageBox.Show("No date selected for editing!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If bRange And Not bSingle Then
            replaceTime(cTime, 1, askTime(cTime.Item(1), "Beginning Date"))
            replaceTime(cTime, 2, askTime(cTime.Item(2), "Ending Date"))
        Else
            replaceTime(cTime, iSel + 1, askTime(cTime.Item(iSel + 1), "Date"))
        End If
        showTime(lbox, cTime, bSingle, bRange)
    End Sub

    Private Shared Sub replaceTime(ByVal cTime As Collection, ByVal n As Integer, ByVal o As Object)
        If o Is Nothing Then Exit Sub
        ' Insert before the old item, then remove it at its shifted place.
        cTime.Add(o, , n)
        cTime.Remove(n + 1)
    End Sub

    ''' <summary>
    ''' Deletes the selected date; a range loses both begin and end.
    ''' </summary>
    Public Shared Sub deleteTime(ByVal lbox As ListBox, ByVal cTime As Collection, ByVal bSingle As Boolean, ByVal bRange As Boolean)
        Dim iSel As Integer = lbox.SelectedIndex
        If iSel = -1 Then
            MessageBox.Show("No date selected for deletion!", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If bRange And Not bSingle Then
            cTime.Clear()
        Else
            cTime.Remove(iSel + 1)
        End If
        showTime(lbox, cTime, bSingle, bRange)
    End Sub
#End Region

End Class
