Imports System.Collections.Specialized

''' <summary>
''' Dialog for one digital form of a standard order: the format, its ASCII structure (frmASCII)
''' and its transfer options. frmStdOrder puts the result into frmTabDistributors.cDigitalForm.
''' </summary>
Public Class frmDigitalForm

    ''' <summary>
    ''' Shared, as in the neighbouring dialogs; the constructor resets both. oDigiForm is a new
    ''' form or a copy of the one edited, so Cancel leaves the pool entry as it was.
    ''' </summary>
    Public Shared bUpdate As Boolean
    Public Shared oDigiForm As New DigitalOrderClass
    ''' <summary>
    ''' The transfer options in list order, and for each its position in
    ''' frmTabDistributors.cDTransOpt (0 for a new one). The pool changes only on OK.
    ''' </summary>
    Private cOpts As New List(Of DTransOption)
    Private cOptPos As New List(Of Integer)

    Public Sub New(ByVal iFormIndex As Integer)
        InitializeComponent()
        bUpdate = False
        oDigiForm = New DigitalOrderClass
        If iFormIndex > 0 Then
            Dim oFrom As DigitalOrderClass = DirectCast(frmTabDistributors.cDigitalForm(iFormIndex), DigitalOrderClass)
            ' Every property is copied; the two lists are the live ones until replaced below.
            For Each p As Reflection.PropertyInfo In GetType(DigitalOrderClass).GetProperties()
                p.SetValue(oDigiForm, p.GetValue(oFrom, Nothing), Nothing)
            Next
            ' frmASCII edits the data field list in place, so the copy gets its own; the transfer
            ' options are kept in cOpts and set on OK.
            oDigiForm.DataFields = New StringCollection
            For Each s As String In oFrom.DataFields
                oDigiForm.DataFields.Add(s)
            Next
            For Each pos As Object In oFrom.TransOptions
                cOpts.Add(DirectCast(frmTabDistributors.cDTransOpt(CInt(pos)), DTransOption))
                cOptPos.Add(CInt(pos))
                lboxTrans.Items.Add(optText(cOpts(cOpts.Count - 1)))
            Next
        End If
        With oDigiForm
            txtName.Text = .FormatName
            txtVNum.Text = .FormatVNum
            txtVDate.Text = .FormatVDate
            txtSpec.Text = .FormatSpec
            txtContent.Text = .FormatInfo
            txtDecomp.Text = .Decompress
            txtSize.Text = .TransferSize
        End With
        showASCII()
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function
    Public Function getDigiForm() As DigitalOrderClass
        Return oDigiForm
    End Function

    Private Sub showASCII()
        If oDigiForm.ASCIIstruct Then
            lblASCII.Text = "ASCII structure with " & oDigiForm.DataFields.Count & " data field(s)"
        Else
            lblASCII.Text = "No ASCII structure"
        End If
    End Sub

    Private Sub btnASCII_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnASCII.Click
        Dim f As New frmASCII(oDigiForm)
        f.ShowDialog()
        If f.getUpdated() Then oDigiForm = f.getDigiForm()
        showASCII()
    End Sub

#Region "Transfer options"
    ''' <summary>
    ''' A list kept as items each followed by frmMain.sKdelim (CR+LF), shown one item a line.
    ''' </summary>
    Private Function toLines(ByVal sList As String) As String
        Return String.Join(vbCrLf, Split(sList, frmMain.sKdelim).Where(Function(s) s <> "").ToArray)
    End Function
    Private Function toList(ByVal sLines As String) As String
        Return String.Concat(sLines.Split(New Char() {ChrW(13), ChrW(10)}). _
            Select(Function(s) s.Trim).Where(Function(s) s <> "").Select(Function(s) s & frmMain.sKdelim))
    End Function

    Private Function optText(ByVal t As DTransOption) As String
        If t.boolOnline Then Return "Online: " & toLines(t.NetworkName).Replace(vbCrLf, ", ")
        Return "Offline: " & t.OfflineMedia
    End Function

    ''' <summary>
    ''' The option typed in the fields below the list, or Nothing after a message when it is not
    ''' valid. Only the group of the chosen kind is kept.
    ''' </summary>
    Private Function typedOpt() As DTransOption
        Dim t As New DTransOption
        Dim dValue As Double
        If Not rdoOnline.Checked And Not rdoOffline.Checked Then
            MessageBox.Show("Choose an online or an offline option.", "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If
        If rdoOnline.Checked Then
            t.boolOnline = True
            t.NetworkName = toList(txtNetwork.Text)
            t.Access = txtAccess.Text.Trim
            t.ComputerOS = txtCompOS.Text.Trim
            Return t
        End If
        t.boolOffline = True
        t.OfflineMedia = txtMedia.Text.Trim
        t.RecDensity = toList(txtDensity.Text)
        ' The open code keeps only densities that are numbers greater than 0.
        For Each s As String In Split(t.RecDensity, frmMain.sKdelim)
            If s <> "" And Not (Double.TryParse(s, dValue) AndAlso dValue > 0) Then
                MessageBox.Show("Recording Density " & s & " is not a number greater than 0.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If
        Next
        t.DensityUnits = txtDensUnits.Text.Trim
        t.RecFormat = toList(txtRecFormat.Text)
        t.Compatible = txtCompat.Text.Trim
        Return t
    End Function

    Private Sub rdoOnline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOnline.CheckedChanged, rdoOffline.CheckedChanged
        pnlOnline.Visible = rdoOnline.Checked
        pnlOffline.Visible = rdoOffline.Checked
    End Sub

    Private Sub lboxTrans_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxTrans.SelectedIndexChanged
        Dim i As Integer = lboxTrans.SelectedIndex
        btnEditTrans.Enabled = i >= 0
        btnDelTrans.Enabled = i >= 0
        If i < 0 Then Exit Sub
        ' The selected option is shown in the fields, to be changed and replaced.
        With cOpts(i)
            rdoOnline.Checked = .boolOnline
            rdoOffline.Checked = .boolOffline And Not .boolOnline
            txtNetwork.Text = toLines(.NetworkName)
            txtAccess.Text = .Access
            txtCompOS.Text = .ComputerOS
            txtMedia.Text = .OfflineMedia
            txtDensity.Text = toLines(.RecDensity)
            txtDensUnits.Text = .DensityUnits
            txtRecFormat.Text = toLines(.RecFormat)
            txtCompat.Text = .Compatible
        End With
    End Sub

    Private Sub btnAddTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTrans.Click
        Dim t As DTransOption = typedOpt()
        If t Is Nothing Then Exit Sub
        cOpts.Add(t)
        cOptPos.Add(0)
        lboxTrans.Items.Add(optText(t))
    End Sub

    Private Sub btnEditTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTrans.Click
        Dim i As Integer = lboxTrans.SelectedIndex
        If i = -1 Then
            MessageBox.Show("No Transfer Option selected for replacing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim t As DTransOption = typedOpt()
        If t Is Nothing Then Exit Sub
        ' The new option keeps the old one's pool position.
        cOpts(i) = t
        lboxTrans.Items(i) = optText(t)
    End Sub

    Private Sub btnDelTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTrans.Click
        Dim i As Integer = lboxTrans.SelectedIndex
        If i = -1 Then
            MessageBox.Show("No Transfer Option selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Only the reference goes; the pool entry stays.
        cOpts.RemoveAt(i)
        cOptPos.RemoveAt(i)
        lboxTrans.Items.RemoveAt(i)
    End Sub
#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim dSize As Double
        Dim i As Integer
        If txtName.Text.Trim = "" Then
            MessageBox.Show("Format Name is required.", "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The file keeps one of the two; the open code reads the number first.
        If txtVNum.Text.Trim <> "" And txtVDate.Text.Trim <> "" Then
            MessageBox.Show("Give a Format Version Number or a Format Version Date, not both.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The open code takes only a size that is a number greater than 0.
        If txtSize.Text.Trim <> "" AndAlso Not (Double.TryParse(txtSize.Text.Trim, dSize) AndAlso dSize > 0) Then
            MessageBox.Show("Transfer Size must be a number greater than 0.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        With oDigiForm
            .FormatName = txtName.Text.Trim
            .FormatVNum = txtVNum.Text.Trim
            .FormatVDate = txtVDate.Text.Trim
            .FormatSpec = txtSpec.Text.Trim
            .FormatInfo = txtContent.Text.Trim
            .Decompress = txtDecomp.Text.Trim
            .TransferSize = txtSize.Text.Trim
        End With
        ' An option read from the pool replaces its entry in place (insert before, remove the
        ' old one); a new one is added at the end. The form refers to them by position.
        Dim cRefs As New Collection
        For i = 0 To cOpts.Count - 1
            If cOptPos(i) > 0 Then
                frmTabDistributors.cDTransOpt.Add(cOpts(i), , cOptPos(i))
                frmTabDistributors.cDTransOpt.Remove(cOptPos(i) + 1)
            Else
                frmTabDistributors.cDTransOpt.Add(cOpts(i))
                cOptPos(i) = frmTabDistributors.cDTransOpt.Count
            End If
            cRefs.Add(cOptPos(i))
        Next
        oDigiForm.TransOptions = cRefs
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub
End Class
