' A modal editor for one MethodClass, whose constructor stores the method and an edit mode ("E" or
' "N") in shared fields before the Load handler fills the type combo box, identifier list,
' description and citation list from it. Identifier edits go into the working collection sMethID
' and reach oMethod, together with type and description, only when OK passes its checks. Citation
' edits are written into oMethod at once through CiteAdd, CiteUpdate, LWCUpdate and CiteRemove,
' whichever button later closes the form. After the form closes, getUpdated and getMethod report
' the outcome.
Option Explicit On

Public Class frmMethod

    Public Shared oMethod As MethodClass
    Public Shared bUpdate As Boolean
    Private Shared sEditType As String
    ''' <summary>
    ''' Delimiters inside a stored identifier string. For display, sPdelim becomes a colon and
    ''' sKdelim becomes "; ", so "A£B" &amp; vbCrLf &amp; "C£D" is listed as "A: B; C: D".
    ''' </summary>
    Public Shared sPdelim As String = "£"
    Public Shared sKdelim As String = vbCrLf
    ''' <summary>
    ''' Working copy of the identifier strings, kept index-aligned with lboxMID.Items so a list box
    ''' index addresses the matching entry here.
    ''' </summary>
    Private Shared sMethID As New System.Collections.Specialized.StringCollection
    Private Shared oCite As New CiteInfo
    ''' <summary>
    ''' Flag and citation passed to frmCiteInfo alongside oCite; their values are read back from the
    ''' dialog and stored per citation through LWCUpdate.
    ''' </summary>
    Private Shared bLWC As Boolean = False
    Private Shared oLWC As New CiteInfo

    Public Sub New(ByVal oInMeth As MethodClass, ByVal sInType As String)
        '   inMeth is class to load data from
        '   sInType = "E" if editing; "N" if new method
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        oMethod = oInMeth
        sEditType = sInType
    End Sub

#Region "Form support"
    Private Sub frmMethod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For editing an existing method
        Dim iNum, i As Integer
        Dim sWork As String

        ' The fields are Shared and outlive any one form instance, so each load resets them before
        ' anything is shown.
        sMethID = New System.Collections.Specialized.StringCollection
        oCite = New CiteInfo
        bLWC = False
        oLWC = New CiteInfo
        bUpdate = False

        ' A new method has nothing to display, so the controls stay empty.
        If sEditType = "N" Then
            Exit Sub
        End If
        sWork = oMethod.MethodType
        If sWork = "" Then
            cboxMType.SelectedIndex = -1
        Else
            ' FindStringExact returns -1 when the type is not one of the combo box entries; the
            ' text is then set directly so a custom type is still shown.
            i = cboxMType.FindStringExact(sWork)
            If i = -1 Then
                cboxMType.Text = sWork
            Else
                cboxMType.SelectedIndex = i
            End If
        End If

        sMethID = oMethod.MethodID
        iNum = sMethID.Count
        If iNum > 0 Then
            iNum = iNum - 1
            For i = 0 To iNum
                ' Only the displayed text is reformatted; sMethID keeps the delimited form that is
                ' written back on OK.
                sWork = Replace(sMethID.Item(i), sPdelim, ": ")
                sWork = Replace(sWork, sKdelim, "; ")
                lboxMID.Items.Add(sWork)
            Next i
        End If

        txtMDesc.Text = oMethod.MethodDesc

        iNum = oMethod.CiteCount
        If iNum > 0 Then
            ' MethodClass numbers citations from 1, while list box rows start at 0, so citation i
            ' appears at row i - 1.
            For i = 1 To iNum
                oCite = oMethod.FetchCite(i)
                sWork = oCite.Author & ":  " & oCite.Title
                lboxCite.Items.Add(sWork)
            Next i
        End If

    End Sub

    Private Sub btnAddID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddID.Click
        ' bring up form for data input
        Dim oDlg As frmMethodID
        Dim sWork As String = ""

        oDlg = New frmMethodID
        oDlg.ShowDialog()
        ' Only a confirmed dialog changes the list, and the raw string is stored before it is
        ' reformatted for display.
        If oDlg.getUpdated() Then
            sWork = oDlg.getKeyDesc()
            sMethID.Add(sWork)
            sWork = Replace(sWork, sPdelim, ":  ")
            sWork = Replace(sWork, sKdelim, "; ")
            lboxMID.Items.Add(sWork)
        End If

    End Sub

    Private Sub btnEditID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditID.Click
        ' bring up form for data input
        Dim oDlg As frmMethodID
        Dim iNum As Integer = lboxMID.Items.Count
        Dim iSel As Integer = lboxMID.SelectedIndex
        Dim sID As String

        ' With a single entry it is edited even when nothing is selected.
        If iNum = 1 Then
            iSel = 0
        End If
        If iSel = -1 Then
            MessageBox.Show("No Methodology Identifier selected for editing!", _
             "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        sID = sMethID.Item(iSel)
        oDlg = New frmMethodID(sID)
        oDlg.ShowDialog()
        If oDlg.getUpdated() Then
            sID = oDlg.getKeyDesc()
            ' Remove and re-insert at the same index in both collections so they stay aligned.
            sMethID.RemoveAt(iSel)
            sMethID.Insert(iSel, sID)
            sID = Replace(sID, sPdelim, ":  ")
            sID = Replace(sID, sKdelim, "; ")
            lboxMID.Items.RemoveAt(iSel)
            lboxMID.Items.Insert(iSel, sID)
        End If
        ' Buttons stay disabled until lboxMID_SelectedIndexChanged fires again.
        btnEditID.Enabled = False
        btnDelID.Enabled = False

    End Sub

    Private Sub btnDelID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelID.Click

        Dim iSel As Integer = lboxMID.SelectedIndex

        If iSel = -1 Then
            MessageBox.Show("No Methodology Identifier selected for deletion!", _
             "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Deleting at the same index from both collections keeps them aligned.
        sMethID.RemoveAt(iSel)
        lboxMID.Items.RemoveAt(iSel)

        btnEditID.Enabled = False
        btnDelID.Enabled = False

    End Sub

    Private Sub btnAddCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCite.Click
        Dim oDlg As frmCiteInfo
        Dim iCount As Integer = 0
        ' The main window's time style is passed through to the citation dialog.
        Dim iStyl As Integer = frmMain.getTimeStyle()
        Dim sWork As String = ""

        ' Fresh objects make the dialog open with blank fields.
        oCite = New CiteInfo
        bLWC = False
        oLWC = New CiteInfo
        oDlg = New frmCiteInfo(oCite, oLWC, bLWC, iStyl)
        oDlg.ShowDialog()
        If oDlg.getUpdated Then
            oCite = oDlg.getNewCite
            bLWC = oDlg.getLWC
            oLWC = oDlg.getNewLWC
            ' CiteAdd appends a slot, and the new count is its 1-based index. With two citations,
            ' for example, the count becomes 3 and CiteUpdate and LWCUpdate fill slot 3.
            oMethod.CiteAdd()
            iCount = oMethod.CiteCount
            oMethod.CiteUpdate(oCite, iCount)
            oMethod.LWCUpdate(bLWC, oLWC, iCount)
            sWork = oCite.Author & ":  " & oCite.Title
            lboxCite.Items.Add(sWork)
        End If
    End Sub

    Private Sub btnEditCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCite.Click
        Dim oDlg As frmCiteInfo
        Dim iNum As Integer = lboxCite.Items.Count
        Dim iSel As Integer = lboxCite.SelectedIndex
        Dim iStyl As Integer
        Dim sWork As String = ""

        ' As with identifiers, a lone citation is edited without needing a selection.
        If iNum = 1 Then
            iSel = 0
        End If
        If iSel = -1 Then
            MessageBox.Show("No Methodology Citation selected for editing!", _
             "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        iStyl = frmMain.getTimeStyle()
        ' Convert the 0-based row to MethodClass's 1-based index, so the second row (iSel 1) loads
        ' citation 2.
        oCite = oMethod.FetchCite(iSel + 1)
        bLWC = oMethod.FetchLWC_b(iSel + 1)
        oLWC = oMethod.FetchLWC(iSel + 1)
        oDlg = New frmCiteInfo(oCite, oLWC, bLWC, iStyl)
        oDlg.ShowDialog()
        If oDlg.getUpdated Then
            oCite = oDlg.getNewCite
            bLWC = oDlg.getLWC
            oLWC = oDlg.getNewLWC
            sWork = oCite.Author & ":  " & oCite.Title
            lboxCite.Items.RemoveAt(iSel)
            lboxCite.Items.Insert(iSel, sWork)
            ' The list box is updated first with the 0-based index, then iSel is shifted to
            ' 1-based for the MethodClass calls.
            iSel = iSel + 1
            oMethod.CiteUpdate(oCite, iSel)
            oMethod.LWCUpdate(bLWC, oLWC, iSel)
        End If
        btnEditCite.Enabled = False
        btnDelCite.Enabled = False
    End Sub

    Private Sub btnDelCite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelCite.Click
        Dim iSel As Integer = lboxCite.SelectedIndex

        If iSel = -1 Then
            MessageBox.Show("No Methodology Citation selected for deletion!", _
             "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The same 1-based shift as in editing, applied before the matching list row is removed.
        oMethod.CiteRemove((iSel + 1))
        lboxCite.Items.RemoveAt(iSel)
        btnEditCite.Enabled = False
        btnDelCite.Enabled = False
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' figure out what if anything changed
        If cboxMType.Text = "" Then
            MessageBox.Show("Need to specify Methodology Type", _
                "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txtMDesc.Text = "" Then
            MessageBox.Show("Need a Methodology Description", _
                "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Only this path sets bUpdate to True; type, identifiers and description are written to
        ' oMethod here and nowhere else.
        bUpdate = True
        oMethod.MethodType = cboxMType.Text
        oMethod.MethodID = sMethID
        oMethod.MethodDesc = txtMDesc.Text
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Citation changes already made through oMethod are not reverted here.
        bUpdate = False
        Me.Close()
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getMethod() As MethodClass
        Return oMethod
    End Function

    Private Sub txtMDesc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMDesc.TextChanged
        ' OK is enabled only when the trimmed description is non-empty and the combo box has
        ' either a selection or typed text, so a whitespace-only description also disables it.
        If txtMDesc.Text.Trim = "" Or (cboxMType.SelectedIndex = -1 And cboxMType.Text = "") Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub

    Private Sub cboxMType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxMType.SelectedIndexChanged
        ' Same test as for the description, so changing either control re-evaluates OK.
        If txtMDesc.Text.Trim = "" Or (cboxMType.SelectedIndex = -1 And cboxMType.Text = "") Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub

    Private Sub lboxCite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxCite.SelectedIndexChanged
        ' Edit and Delete are usable only while a citation row is selected.
        If lboxCite.SelectedItems.Count > 0 Then
            btnEditCite.Enabled = True
            btnDelCite.Enabled = True
        Else
            btnEditCite.Enabled = False
            btnDelCite.Enabled = False
        End If
    End Sub

    Private Sub lboxMID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxMID.SelectedIndexChanged
        ' Edit and Delete for identifiers follow the lboxMID selection in the same way.
        If lboxMID.SelectedItems.Count > 0 Then
            btnEditID.Enabled = True
            btnDelID.Enabled = True
        Else
            btnEditID.Enabled = False
            btnDelID.Enabled = False
        End If
    End Sub

    Private Sub button_example_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' The help dialog is opened with the "Method" key.
        Dim dialog_help1 As New dialog_help("Method")
        dialog_help1.ShowDialog()
    End Sub
#End Region
End Class
