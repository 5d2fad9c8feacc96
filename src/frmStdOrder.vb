' Dialog for editing a standard order as either analog (a single non-digital form text) or digital
' (a list of digital forms stored in frmTabDistributors.cDigitalForm and referenced by integer
' keys). Load copies the order's keys into cDigiFormIndex and fills the controls, and the add,
' edit and delete handlers keep that collection and lboxDigital aligned item by item. checkOK is
' rerun after each change to enable OK, and OK validates the input, writes it into oStdOrder and
' sets bUpdate. The caller shows the form modally, then reads getUpdated and getStdOrder. Because
' the fields are Shared, Load and Cancel reset them for each use.
Imports System.ComponentModel

Public Class frmStdOrder
    Public Shared bUpdate As Boolean
    Public Shared oStdOrder As New StdOrderClass
    ''' <summary>
    ''' Positions in frmTabDistributors.cDigitalForm for this order; item i here (1-based) matches
    ''' list box item i-1 (0-based).
    ''' </summary>
    Private Shared cDigiFormIndex As New Collection
    'these forms contain information to be displayed in frmTabDistributors tab 
    Public Sub New(ByVal inOrder As StdOrderClass)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The object created here is replaced at once by inOrder, so the form works on the order
        ' passed in by the caller.
        oStdOrder = New StdOrderClass
        'creates a new object to hold the data 
        oStdOrder = inOrder
        'reads the object from the calling dialog 
    End Sub

    Private Sub frmStdOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim format As String = ""
        Dim numberOfDFs, formKeyIndex, i As Integer
        Dim oDigiForm As New DigitalOrderClass
        numberOfDFs = 0
        formKeyIndex = 0
        i = 0
        bUpdate = False
        cDigiFormIndex = New Collection
        rdoAnalog.Checked = False
        rdoDigital.Checked = False
        lboxDigital.Items.Clear()
        pnlDigital.Enabled = False
        txtAnalog.Text = ""
        pnlAnalog.Enabled = False
        txtFees.Text = ""
        txtOrder.Text = ""
        txtTurnaround.Text = ""
        ' Copies the keys into a fresh collection, so adding or deleting entries changes only this
        ' working list until OK assigns it back.
        For Each formKey As Object In oStdOrder.DigitalForms
            cDigiFormIndex.Add(formKey)
        Next
        numberOfDFs = cDigiFormIndex.Count
        ' A non-empty analog form wins over any digital keys, and disabling Panel1 locks the
        ' format choice for an existing order.
        If oStdOrder.NonDigitalForm <> "" Then
            rdoAnalog.Checked = True
            Panel1.Enabled = False
            pnlAnalog.Enabled = True
            With oStdOrder
                txtAnalog.Text = .NonDigitalForm
                txtFees.Text = .Fees
                txtOrder.Text = .Instructions
                txtTurnaround.Text = .Turnaround
            End With
        ElseIf numberOfDFs > 0 Then
            rdoDigital.Checked = True
            Panel1.Enabled = False
            pnlDigital.Enabled = True
            For i = 1 To numberOfDFs
                ' Collection items are 1-based, so with keys {3, 5} the list shows the format
                ' names of cDigitalForm items 3 and 5.
                formKeyIndex = CInt(cDigiFormIndex(i))
                oDigiForm = DirectCast(frmTabDistributors.cDigitalForm(formKeyIndex), DigitalOrderClass)
                format = "Digital format: " + oDigiForm.FormatName
                lboxDigital.Items.Add(format)
            Next
            With oStdOrder
                txtFees.Text = .Fees
                txtOrder.Text = .Instructions
                txtTurnaround.Text = .Turnaround
            End With
        End If
    End Sub

    Private Sub rdoAnalog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAnalog.CheckedChanged
        pnlDigital.Enabled = False
        pnlAnalog.Enabled = True
        checkOK()
    End Sub

    Private Sub rdoDigital_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDigital.CheckedChanged
        pnlAnalog.Enabled = False
        pnlDigital.Enabled = True
        checkOK()
    End Sub

    Private Sub btnAddDigital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDigital.Click
        Dim format As String = ""
        Dim formKeyIndex As Integer = 0
        Dim o As New frmDigitalForm(formKeyIndex)
        o.ShowDialog()
        If o.getUpdated = True Then
            frmTabDistributors.cDigitalForm.Add(o.getDigiForm)
            ' The new form sits at the end of cDigitalForm, so its key is the new count; with 4
            ' stored forms, the added one gets key 5.
            formKeyIndex = frmTabDistributors.cDigitalForm.Count
            cDigiFormIndex.Add(formKeyIndex)
            format = "Digital format: " + o.getDigiForm.FormatName
            lboxDigital.Items.Add(format)
        End If
        checkOK()
    End Sub

    Private Sub btnEditDigital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditDigital.Click
        Dim format As String = ""
        Dim selItem, cItems, formKeyIndex As Integer
        selItem = lboxDigital.SelectedIndex
        cItems = lboxDigital.Items.Count
        ' With nothing selected, a single entry is edited by default; with several entries the
        ' user must choose one.
        If selItem = -1 Then
            If cItems = 0 Then
                format = "No Digital Form available for editing"
                MessageBox.Show(format, "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            ElseIf cItems = 1 Then
                selItem = 0
            Else
                format = "No Digital Form selected for editing"
                MessageBox.Show(format, "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        End If
        ' Converts the 0-based list index to the 1-based collection position.
        formKeyIndex = CInt(cDigiFormIndex(selItem + 1))
        Dim o As New frmDigitalForm(formKeyIndex)
        o.ShowDialog()
        If o.getUpdated = True Then
            ' Inserting before the old entry and then removing the shifted copy keeps the edited
            ' form at the same key; for key 3, the new form lands at 3, the old one moves to 4 and
            ' is removed.
            frmTabDistributors.cDigitalForm.Add(o.getDigiForm, , formKeyIndex)
            frmTabDistributors.cDigitalForm.Remove(formKeyIndex + 1)
            format = "Digital format: " + o.getDigiForm.FormatName
            ' Same insert-then-remove pattern, so the list line keeps its position.
            lboxDigital.Items.Insert(selItem, format)
            lboxDigital.Items.RemoveAt(selItem + 1)
        End If
        ' The selection must be made again before Edit or Delete can be used;
        ' lboxDigital_SelectedIndexChanged re-enables them.
        btnEditDigital.Enabled = False
        btnDelDigital.Enabled = False
        checkOK()
    End Sub

    Private Sub btnDelDigital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelDigital.Click
        Dim msg As String = ""
        Dim selItem As Integer
        selItem = lboxDigital.SelectedIndex
        If selItem = -1 Then
            msg = "No Digital Form selected for deletion"
            MessageBox.Show(msg, "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' Only the reference is dropped; the form stays in cDigitalForm, so other keys are
        ' unchanged. Later items shift down by one in both lists, which keeps them aligned.
        cDigiFormIndex.Remove(selItem + 1)
        lboxDigital.Items.RemoveAt(selItem)
        btnEditDigital.Enabled = False
        btnDelDigital.Enabled = False
        checkOK()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim msg As String = ""
        Dim numberOfDFs As Integer = 0

        ' These checks repeat checkOK's conditions but explain which one failed.
        If rdoAnalog.Checked = False And rdoDigital.Checked = False Then
            msg = "Must select analog or digital format."
            MessageBox.Show(msg, "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If txtFees.Text = "" Then
            msg = "Fees information is required."
            MessageBox.Show(msg, "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If rdoAnalog.Checked = True Then
            If txtAnalog.Text = "" Then
                msg = "Non-digital Form is required."
                MessageBox.Show(msg, "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            With oStdOrder
                .NonDigitalForm = txtAnalog.Text
                .Fees = txtFees.Text
                .Instructions = txtOrder.Text
                .Turnaround = txtTurnaround.Text
            End With
            bUpdate = True
            Me.Close()
        End If
        If rdoDigital.Checked = True Then
            numberOfDFs = cDigiFormIndex.Count
            If numberOfDFs = 0 Then
                msg = "At least 1 Digital Form is required."
                MessageBox.Show(msg, "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            With oStdOrder
                ' Hands the working key collection itself to the order.
                .DigitalForms = cDigiFormIndex
                .Fees = txtFees.Text
                .Instructions = txtOrder.Text
                .Turnaround = txtTurnaround.Text
            End With
            bUpdate = True
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Meaningful only after ShowDialog returns; it is True only when OK passed validation.
    ''' </summary>
    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getStdOrder() As StdOrderClass
        Return oStdOrder
    End Function

    Private Sub txtFees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFees.TextChanged
        checkOK()
    End Sub

    Private Sub checkOK()
        ' OK is enabled only when fees are non-blank and the chosen format has content; for
        ' example, with Digital checked and an empty list it stays disabled even when fees are
        ' filled.
        If txtFees.Text.Trim = "" Or
            (rdoAnalog.Checked = True And txtAnalog.Text.Trim = "") Or
            (rdoDigital.Checked = True And lboxDigital.Items.Count = 0) Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub

    Private Sub txtAnalog_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnalog.TextChanged
        checkOK()
    End Sub


    Private Sub lboxDigital_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lboxDigital.SelectedIndexChanged
        ' Edit and Delete depend on a current selection.
        If lboxDigital.SelectedItems.Count > 0 Then
            btnEditDigital.Enabled = True
            btnDelDigital.Enabled = True
        Else
            btnEditDigital.Enabled = False
            btnDelDigital.Enabled = False
        End If
    End Sub
    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Opens the help dialog with the topic key "StdOrder".
        Dim dialog As New dialog_help("StdOrder")
        dialog.ShowDialog()
    End Sub
End Class
