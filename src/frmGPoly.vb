''' <summary>
''' Edits a polygon held as a flat string collection: the first pair of entries is the outer ring's
''' edit type and description, and each later pair is one exclusion ring. Load fills the outer text
''' box and the exclusion list from that collection, and the add, edit and delete handlers change
''' the collection and the list box in step, so list index i always maps to collection index 2*i+2.
''' Each change goes through a frmPolyEdit dialog and is applied at once, and bChange records it.
''' The fields are Shared, so every instance of the form works on the same collection and flag.
''' Callers show the form, then read getChanged and getPolyCol.
''' </summary>
Public Class frmGPoly
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' mod
        sPolyCol = New Specialized.StringCollection
        iNpolyEx = 0
        bChange = False

    End Sub

    ''' <summary>
    ''' The given collection becomes the working collection itself, so edits land in the caller's
    ''' object and no copy is made.
    ''' </summary>
    Public Sub New(ByVal sToEdit As Specialized.StringCollection)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' mod
        sPolyCol = sToEdit
        iNpolyEx = sPolyCol.Count
        bChange = False

        If iNpolyEx > 1 Then
            ' Two entries belong to the outer ring and two to each exclusion ring, so a count of 6
            ' gives (6-2)/2 = 2 exclusion rings.
            iNpolyEx = CInt((sPolyCol.Count - 2) / 2)
        End If

    End Sub

#End Region

    ' gpoly declarations
    Public Shared sPolyCol As Specialized.StringCollection
    Public Shared iNpolyEx As Integer = 0 ' number of ex polys 0 = no polygon

    Public Shared bChange As Boolean = False
    Public Shared sPdelim As String = "£"

    Private Sub frmGPoly_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sT As String = ""
        Dim iR As Integer   ' row being checked
        ' With no outer ring yet, the exclusion ring panel stays disabled until btnOuterEdit adds
        ' one.
        If sPolyCol.Count = 0 Then
            Panel1.Enabled = False
        Else
            ' Display text is the edit type, a colon and the first 32 characters of the
            ' description, with each £ delimiter shown as two spaces.
            sT = sPolyCol(0) & ": " & Microsoft.VisualBasic.Left(sPolyCol(1), 32)
            sT = sT.Replace(sPdelim, "  ")
            txtOuter.Text = sT
        End If

        If iNpolyEx > 0 Then
            ' Exclusion ring k sits at indices 2k and 2k+1 counting k from 1, so the scan starts
            ' at 2 and steps by 2.
            iR = 2          ' bypass outer ring references
            For j As Integer = 1 To iNpolyEx
                sT = sPolyCol(iR) & ": " & Microsoft.VisualBasic.Left(sPolyCol(iR + 1), 32)
                sT = sT.Replace(sPdelim, "  ")
                lboxExRing.Items.Add(sT)
                iR = iR + 2
            Next
        End If
    End Sub

    Private Sub btnOuterEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOuterEdit.Click


        Dim sT As String = ""

        ' if blank add new
        If txtOuter.Text = "" Then
            Dim geoDialog As New frmPolyEdit    ' geoix editor

            geoDialog.ShowDialog()
            If geoDialog.getUpdated = True Then
                bChange = True
                ' The text box is blank only while the collection is empty, so these two adds fill
                ' indices 0 and 1.
                sPolyCol.Add(geoDialog.getEditType)
                sPolyCol.Add(geoDialog.getPolyDesc)
                sT = sPolyCol(0) & ": " & Microsoft.VisualBasic.Left(sPolyCol(1), 32)
                sT = sT.Replace(sPdelim, "  ")
                txtOuter.Text = sT
                Panel1.Enabled = True
            End If
            geoDialog.Dispose()
            ' otherwise edit current
        Else
            Dim geoDialog As New frmPolyEdit(sPolyCol(0), sPolyCol(1))    ' geoix editor

            geoDialog.ShowDialog()
            If geoDialog.getUpdated = True Then
                bChange = True
                ' The new pair goes in at 0 and 1 and pushes the old pair to 2 and 3. Removing 3
                ' before 2 keeps index 2 pointing at the old type. Any exclusion rings then return
                ' to index 2 onward.
                sPolyCol.Insert(0, geoDialog.getEditType)
                sPolyCol.Insert(1, geoDialog.getPolyDesc)
                sPolyCol.RemoveAt(3)
                sPolyCol.RemoveAt(2)
                sT = sPolyCol(0) & ": " & Microsoft.VisualBasic.Left(sPolyCol(1), 32)
                sT = sT.Replace(sPdelim, "  ")
                txtOuter.Text = sT

            End If
            geoDialog.Dispose()
        End If

    End Sub

    Private Sub btnExAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExAdd.Click
        ' add new ex ring
        Dim geoDialog As frmPolyEdit    ' geoix editor
        Dim sT As String = ""
        Dim sETyp As String = ""
        Dim sEPoly As String = ""

        geoDialog = New frmPolyEdit
        geoDialog.ShowDialog()
        If geoDialog.getUpdated = True Then
            bChange = True
            ' update poly list
            sETyp = geoDialog.getEditType
            sEPoly = geoDialog.getPolyDesc

            ' update linked list
            sPolyCol.Add(sETyp)
            sPolyCol.Add(sEPoly)

            ' display
            sT = sETyp & ": " & Microsoft.VisualBasic.Left(sEPoly, 32)
            sT = sT.Replace(sPdelim, "  ")
            lboxExRing.Items.Add(sT)
        End If
        geoDialog.Dispose()
    End Sub

    Private Sub btnExEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExEdit.Click
        Dim geoDialog As frmPolyEdit    ' geoix editor
        Dim sT As String = ""
        Dim sETyp As String = ""
        Dim sEPoly As String = ""
        Dim iItemsCount As Integer = lboxExRing.Items.Count
        Dim iI As Integer = lboxExRing.SelectedIndex
        Dim netInx As Integer

        ' With a single ring in the list, it is edited even when nothing is selected.
        If iItemsCount = 1 Then iI = 0

        ' Maps the list row to the ring's type entry. For example, row 1 gives (1*2)+2 = 4, so the
        ' pair is at 4 and 5.
        netInx = (iI * 2) + 2
        If iI = -1 Then
            MessageBox.Show("No exclusion ring selected for editing", "Selection error", _
                               MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            geoDialog = New frmPolyEdit(sPolyCol(netInx), sPolyCol(netInx + 1))    ' geoix editor

            geoDialog.ShowDialog()
            If geoDialog.getUpdated = True Then
                bChange = True

                ' update poly list
                sETyp = geoDialog.getEditType
                sEPoly = geoDialog.getPolyDesc

                ' update linked list
                sPolyCol.Insert(netInx, sETyp)
                sPolyCol.Insert(netInx + 1, sEPoly)
                sPolyCol.RemoveAt(netInx + 2)
                sPolyCol.RemoveAt(netInx + 2)

                ' display
                sT = sETyp & ": " & Microsoft.VisualBasic.Left(sEPoly, 32)
                sT = sT.Replace(sPdelim, "  ")
                ' Inserting before the old row and then removing iI+1 swaps the displayed text in
                ' place.
                lboxExRing.Items.Insert(iI, sT)
                lboxExRing.Items.RemoveAt(iI + 1)
            End If
            geoDialog.Dispose()
        End If
        ' Both buttons are turned off so that no stale selection can drive another edit or delete.
        btnExEdit.Enabled = False
        btnExDel.Enabled = False
    End Sub

    Private Sub btnExDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExDel.Click
        ' delete the current ex poly
        Dim iI As Integer = lboxExRing.SelectedIndex

        If iI = -1 Then
            MessageBox.Show("No exclusion ring selected for deletion", "Selection error", _
                               MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            lboxExRing.Items.RemoveAt(iI)
            ' Converts the list row to the collection index of the ring's type. Both RemoveAt
            ' calls use that index because the description moves down after the first removal.
            iI = 2 * iI + 2
            sPolyCol.RemoveAt(iI)
            sPolyCol.RemoveAt(iI)
            bChange = True
        End If

        btnExEdit.Enabled = False
        btnExDel.Enabled = False

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Only the flag is reset. Edits already applied to the shared collection stay there, so
        ' callers must use getChanged to decide whether to keep them.
        bChange = False
        Me.Close()
    End Sub

    Private Sub txtOuter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOuter.TextChanged
        ' disable ok if the outer polygon is blank
        If txtOuter.Text.Trim = "" Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub

    Private Sub lboxExRing_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxExRing.SelectedIndexChanged
        ' Edit and delete need a selected ring to map to its collection pair.
        If lboxExRing.SelectedItems.Count > 0 Then
            btnExEdit.Enabled = True
            btnExDel.Enabled = True
        Else
            btnExEdit.Enabled = False
            btnExDel.Enabled = False
        End If
    End Sub

    Public Function getChanged() As Boolean
        Return bChange
    End Function

    ''' <summary>
    ''' Returns the shared collection that the handlers edited in place.
    ''' </summary>
    Public Function getPolyCol() As Specialized.StringCollection
        Return sPolyCol
    End Function

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Opens the help dialog with the "GPoly" key and disposes it once the dialog is closed.
        Dim helpDialog As New dialog_help("GPoly")

        helpDialog.ShowDialog()
        helpDialog.Dispose()
    End Sub
End Class
