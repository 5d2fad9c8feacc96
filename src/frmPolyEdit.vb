' Dialog for editing a polygon, either as a list of lat/long point pairs or as one free-text
' string, chosen by radio buttons. Load unpacks the shared sPolyDesc into the point list or the
' text box. The Add, Edit and Delete handlers keep sPointPairs and the list box in step at the
' same indices. validateOK enables OK only when the active mode has enough input. OK packs the
' result back into the shared fields, which the caller reads through the getters once ShowDialog
' returns.
Option Strict Off
Option Explicit On 
Public Class frmPolyEdit

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        sEditType = ""
        sPolyDesc = ""
        bUpdate = False
        sPointPairs = New System.Collections.Specialized.StringCollection
        iCount = 0
    End Sub
    Public Sub New(ByVal sType As String, ByVal sPoly As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        sEditType = sType
        ' sType must be "", "points" or "string"; any other value makes Load show an error and
        ' close.
        sPolyDesc = sPoly
    End Sub

    ''' <summary>
    ''' Each entry is "lat long" separated by one space, and entry i always matches list box item i,
    ''' so index-based edits and deletes touch both together.
    ''' </summary>
    Public sPointPairs As New System.Collections.Specialized.StringCollection
    ''' <summary>
    ''' These fields are Shared, so the caller can still read the result through the getters after
    ''' Close. The two-argument constructor does not reset bUpdate or iCount, so they keep their
    ''' last values.
    ''' </summary>
    Public Shared sEditType As String = ""
    Public Shared sPolyDesc As String = ""
    Public Shared bUpdate As Boolean = False
    Public Shared iCount As Integer = 0
    ''' <summary>
    ''' Separator placed between point pairs in sPolyDesc.
    ''' </summary>
    Public sPdelim As String = "£"

    Private Sub frmPolyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim sSingle As String
        Dim sValRing() As String = New String(1) {}
        'load data based on sEditType,sPolyDesc
        i = 0
        If sEditType = "" Then
            Panel1.Enabled = True
            Panel2.Enabled = False
            Panel3.Enabled = False
        ElseIf sEditType = "points" Then
            Panel2.Enabled = True
            rdoPoints.Checked = True
            Panel3.Enabled = False
            ' The stored ring repeats the first pair at the end, so the loop stops one short of
            ' the upper bound; "a b£c d£e f£a b" gives upper bound 3 and loads only the three
            ' distinct pairs.
            Dim sring() As String = Split(sPolyDesc, sPdelim)
            iCount = sring.GetUpperBound(0)
            For i = 0 To (iCount - 1)
                sPointPairs.Add(sring(i))
                ' A pair is split on its space into lat (element 0) and long (element 1).
                sValRing = Split(sring(i), " ")
                sSingle = "lat: " & sValRing(0) & "   long: " & sValRing(1)
                lboxGPoint.Items.Add(sSingle)
            Next
        ElseIf sEditType = "string" Then
            Panel2.Enabled = False
            Panel3.Enabled = True
            rdoRing.Checked = True
            txtGring.Text = sPolyDesc
        Else
            MessageBox.Show("Error in PolyEditType", "Polygon Edit error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
        End If
    End Sub

    Private Sub rdoPoints_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPoints.CheckedChanged
        ' Both radio handlers test rdoPoints, so they reach the same state whichever one fires
        ' when the selection switches.
        If rdoPoints.Checked Then
            Panel2.Enabled = True
            Panel3.Enabled = False
            sEditType = "points"
        Else
            Panel2.Enabled = False
            Panel3.Enabled = True
            sEditType = "string"
        End If
        validateOK()
    End Sub

    Private Sub rdoRing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRing.CheckedChanged
        If rdoPoints.Checked Then
            Panel2.Enabled = True
            Panel3.Enabled = False
            sEditType = "points"
        Else
            Panel2.Enabled = False
            Panel3.Enabled = True
            sEditType = "string"
        End If
        validateOK()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim frmPPoint As frmPolyPoints
        Dim sLat As String = ""
        Dim sLong As String = ""
        Dim sSingle As String = ""
        frmPPoint = New frmPolyPoints
        frmPPoint.ShowDialog()
        ' Nothing is added when the point dialog was cancelled.
        If frmPPoint.getUpdated Then    'Then update the listbox/stringarray
            sLat = frmPPoint.getLat
            sLong = frmPPoint.getLong
            sSingle = "lat: " & sLat & "   long: " & sLong
            lboxGPoint.Items.Add(sSingle)
            sSingle = sLat & " " & sLong
            sPointPairs.Add(sSingle)
        End If
        validateOK()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim iTot, iSelected As Integer
        Dim frmPPoint As frmPolyPoints
        Dim sLat As String = ""
        Dim sLong As String = ""
        Dim sSingle As String = ""
        Dim sValRing() As String
        iTot = lboxGPoint.Items.Count
        iSelected = lboxGPoint.SelectedIndex
        ' With a single point, Edit works without a selection.
        If iTot = 1 Then    'If there is only one entry, use it
            iSelected = 0
        End If
        If iSelected = -1 Then
            MessageBox.Show("One of the points must be selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        sValRing = Split(sPointPairs(iSelected), " ")
        frmPPoint = New frmPolyPoints(sValRing(0), sValRing(1))
        frmPPoint.ShowDialog()
        If frmPPoint.getUpdated Then
            sLat = frmPPoint.getLat
            sLong = frmPPoint.getLong
            sSingle = sLat & " " & sLong
            ' Inserting before the old entry pushes it to iSelected+1, so the next RemoveAt
            ' replaces the entry in place and keeps the order.
            sPointPairs.Insert(iSelected, sSingle)            'replace old entry in array
            sPointPairs.RemoveAt(iSelected + 1)               '...and delete it
            sSingle = "lat: " & sLat & "   long: " & sLong
            lboxGPoint.Items.Insert(iSelected, sSingle)        'replace old entry in listbox
            lboxGPoint.Items.RemoveAt(iSelected + 1)          '...and delete it
        End If
        ' Buttons are disabled so the user must reselect before the next edit or delete.
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        validateOK()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim iSelected As Integer = lboxGPoint.SelectedIndex
        If iSelected = -1 Then
            MessageBox.Show("No G-ring point selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Removing the same index from both collections keeps them aligned.
            sPointPairs.RemoveAt(iSelected)
            lboxGPoint.Items.RemoveAt(iSelected)
        End If
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        validateOK()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim i As Integer = 0
        If sEditType = "points" Then
            sPolyDesc = ""
            iCount = sPointPairs.Count
            ' With fewer than 3 points the form stays open and bUpdate is unchanged.
            If iCount < 3 Then
                MessageBox.Show("At least 3 points needed!", "Insufficient points to return", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                For i = 0 To iCount - 1
                    sPolyDesc = sPolyDesc & sPointPairs(i) & sPdelim
                Next
                ' The first pair is appended again to close the ring; pairs p0, p1, p2 give
                ' "p0£p1£p2£p0", which Load reads back as three pairs.
                sPolyDesc = sPolyDesc & sPointPairs(0)
                bUpdate = True
            End If
        ElseIf sEditType = "string" Then
            sPolyDesc = txtGring.Text.Trim
            If sPolyDesc = "" Then
                ' An empty string still closes the form, but the caller sees no update.
                bUpdate = False
            Else
                bUpdate = True
            End If
        Else
            ' Reached when no mode was chosen.
            bUpdate = False
        End If
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Close()
    End Sub

    Private Sub lboxGPoint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxGPoint.SelectedIndexChanged
        ' Edit and Delete are enabled only while a point is selected.
        If lboxGPoint.SelectedItems.Count > 0 Then
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub

    Private Sub txtGring_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGring.TextChanged
        validateOK()
    End Sub
    Private Sub validateOK()
        ' If neither radio is checked, the OK state is left unchanged.
        If rdoPoints.Checked Then
            ' Uses the list box count, which always equals sPointPairs.Count.
            If (lboxGPoint.Items.Count < 3) Then
                btnOK.Enabled = False
            Else
                btnOK.Enabled = True
            End If
        ElseIf rdoRing.Checked Then
            If txtGring.Text.Trim = "" Then
                btnOK.Enabled = False
            Else
                btnOK.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The getters read the shared fields, so they still return the result after the form has
    ''' closed.
    ''' </summary>
    Public Function getUpdated() As Boolean
        getUpdated = bUpdate
    End Function
    Public Function getEditType() As String
        getEditType = sEditType
    End Function
    Public Function getPolyDesc() As String
        getPolyDesc = sPolyDesc
    End Function

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Opens a modal help dialog, passing it the string "PolyEdit".
        Dim dialog_help As New dialog_help("PolyEdit")
        dialog_help.ShowDialog()
    End Sub
End Class
