' Edits the ASCII-file description held on a DigitalOrderClass object. On load the object's
' delimiter, header count, header text, orientation, case flag, authentication text, quote and
' data fields are copied into the controls. The Add, Edit and Delete buttons keep a list of
' "£"-separated field strings in step with the list box, and each field is edited in a
' frmDataField dialog. OK checks the input and writes it all back, or only clears ASCIIstruct when
' the delete option is chosen. The object, the update flag and the field list are Shared, so every
' instance of the form uses the same ones.
Imports System.IO
Imports System.ComponentModel
Imports System.Collections.Specialized.StringCollection
Imports System.Collections.Specialized

Public Class frmASCII

#Region "Header"
    ''+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' Description:	ASCII form 
    ' Inputs:   digital structure class object
    ' Returns:  updated digital structure object
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
#End Region

#Region "Declarations"
    Public Shared oDigiForm As New DigitalOrderClass
    ''' <summary>
    ''' Set true only by OK; the constructor and Cancel set it false, so callers can tell a save
    ''' from a dismissal.
    ''' </summary>
    Public Shared bUpdate As Boolean
    ''' <summary>
    ''' Parallel to lboxField.Items: the item at index n in the list box shows the name of the field
    ''' at index n here, and each handler changes both at the same index.
    ''' </summary>
    Private Shared sDFields As New StringCollection
    ''' <summary>
    ''' Separates the parts of one field string; the part before the first separator is shown as the
    ''' field name.
    ''' </summary>
    Private Shared sPdelim As String = "£"
#End Region

#Region "New"
    Public Sub New(ByVal oForm As DigitalOrderClass)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        bUpdate = False
        oDigiForm = oForm  'digital object structure passed into dialog
    End Sub
#End Region

    Private Sub frmASCII_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'load dialog fields with any existing data

        Dim nPos As Integer = 0
        Dim nCount As Integer = 0
        Dim nGenPos As Integer = 0
        Dim sValue As String = ""
        Dim asDatafield() As String

        nPos = 0
        nGenPos = 0
        'if digital object is attached to an ASCII file
        'load dialog fields with digital object values
        sDFields = oDigiForm.DataFields()
        If oDigiForm.ASCIIstruct Then
            txtDelim.Text = oDigiForm.RecordDelim
            ' Val reads only the leading numeric text, so "3abc" gives 3 and non-numeric text
            ' gives 0.
            numHeader.Value = CDec(Val(oDigiForm.NumHeaders()))
            txtHeader.Text = oDigiForm.Header

            rdoColumn.Checked = True 'default
            ' Any stored value other than exactly "rowmajor" leaves column order selected.
            If oDigiForm.Orientation = "rowmajor" Then rdoRow.Checked = True

            rdoCaseNo.Checked = True 'default
            ' Only "y" or "Y" selects yes; on save the flag is written back as "Y" or "N".
            If oDigiForm.CaseSensitive = "y" Or _
                oDigiForm.CaseSensitive = "Y" Then rdoCaseYes.Checked = True

            txtAuthentic.Text = oDigiForm.Authentic

            sValue = oDigiForm.QuoteChar
            ' Only a whole item matches, so an empty quote selects nothing; a stored quote not in
            ' the list is added and selected so it is kept on save.
            nPos = cboxQuote.FindStringExact(sValue)
            If nPos = -1 Then
                If sValue <> "" Then
                    cboxQuote.Items.Add(sValue)
                    cboxQuote.SelectedIndex = (cboxQuote.Items.Count - 1)
                End If
            Else
                cboxQuote.SelectedIndex = nPos
            End If

            nCount = sDFields.Count()
            For nGenPos = 0 To nCount - 1
                ' For example "Name£a£b£c" splits into four parts and the list box shows "Field
                ' name: Name".
                asDatafield = Split(sDFields.Item(nGenPos), sPdelim)
                sValue = "Field name: " & asDatafield(0)
                lboxField.Items.Add(sValue)
            Next
        End If
    End Sub

    Private Sub btnAddField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddField.Click
        Dim nCount As Integer = 0
        Dim asDatafield() As String
        Dim sValue As String = ""
        Dim sField As String = ""

        ' A blank field is three separators, which split into four empty parts, so frmDataField
        ' opens with every part empty.
        sField = sPdelim & sPdelim & sPdelim
        Dim oDigiField As New frmDataField(sField)
        oDigiField.ShowDialog()

        If oDigiField.getUpdated() Then
            sField = oDigiField.getDataField()
            ' Appended to the end of both lists, so their indices stay aligned.
            sDFields.Add(sField)
            asDatafield = Split(sField, sPdelim)
            sValue = "Field name: " & asDatafield(0)
            lboxField.Items.Add(sValue)
        End If
    End Sub

    Private Sub btnEditField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditField.Click
        Dim nCount As Integer = 0
        Dim asDatafield() As String
        Dim sValue As String = ""
        Dim nIndex As Integer

        nIndex = lboxField.SelectedIndex
        If nIndex = -1 Then
            MessageBox.Show("No Data Field selected for editing", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        sValue = sDFields.Item(nIndex)
        Dim oDigiDF As New frmDataField(sValue)
        oDigiDF.ShowDialog()
        If oDigiDF.getUpdated() Then
            sValue = oDigiDF.getDataField()
            ' Inserting at nIndex pushes the old entry to nIndex + 1, which is then removed; for
            ' nIndex = 2 the new string ends up at 2. The list box is replaced the same way.
            sDFields.Insert(nIndex, sValue)
            sDFields.RemoveAt(nIndex + 1)
            asDatafield = Split(sValue, sPdelim)
            sValue = "Field name: " & asDatafield(0)
            lboxField.Items.Insert(nIndex, sValue)
            lboxField.Items.RemoveAt(nIndex + 1)
        End If
        ' Stays disabled until a new selection re-enables the buttons through
        ' SelectedIndexChanged.
        btnEditField.Enabled = False
        btnDelField.Enabled = False
    End Sub

    Private Sub btnDelField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelField.Click
        Dim nCount As Integer = 0
        Dim nIndex As Integer = 0

        nIndex = lboxField.SelectedIndex
        If nIndex = -1 Then
            MessageBox.Show("No Data Field selected for deletion", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Removed at the same index from both lists to keep them parallel.
        sDFields.RemoveAt(nIndex)
        lboxField.Items.RemoveAt(nIndex)
        btnEditField.Enabled = False
        btnDelField.Enabled = False
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'set digital object data structures
        Dim nCount As Integer = 0
        Dim nValue As Integer = 0

        ' Deletion skips all checks and leaves the object's other ASCII settings unchanged; only
        ' the ASCIIstruct flag is cleared.
        If rdoDelASCII.Checked Then
            oDigiForm.ASCIIstruct = False
            bUpdate = True
            Me.Close()
            Exit Sub
        End If

        nCount = sDFields.Count()
        ' With no fields the form stays open and nothing is written to the object.
        If nCount = 0 Then
            MessageBox.Show("At least 1 data field is required", "Insufficient information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        oDigiForm.RecordDelim = txtDelim.Text
        ' Decimal.ToInt32 drops any fraction, so 2.7 becomes 2; the count is stored as text.
        nValue = Decimal.ToInt32(numHeader.Value)
        oDigiForm.NumHeaders = nValue.ToString

        oDigiForm.Header = txtHeader.Text
        If rdoColumn.Checked Then
            oDigiForm.Orientation = "columnmajor"
        Else
            oDigiForm.Orientation = "rowmajor"
        End If

        If rdoCaseNo.Checked = True Then
            oDigiForm.CaseSensitive = "N"
        Else
            oDigiForm.CaseSensitive = "Y"
        End If
        oDigiForm.Authentic = txtAuthentic.Text

        ' Text is used, not the selected item, so a quote typed into the box is saved as well.
        oDigiForm.QuoteChar = cboxQuote.Text

        oDigiForm.DataFields = sDFields
        oDigiForm.ASCIIstruct = True
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub

    Private Sub lboxField_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lboxField.SelectedIndexChanged
        ' Edit and Delete are only available while an item is selected.
        If lboxField.SelectedItems.Count > 0 Then
            btnEditField.Enabled = True
            btnDelField.Enabled = True
        Else
            btnEditField.Enabled = False
            btnDelField.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the Shared flag, so it reports what the last instance of the form set.
    ''' </summary>
    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getDigiForm() As DigitalOrderClass
        Return oDigiForm
    End Function

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Opens the help dialog with the "ASCII" key.
        Dim dlgHelp As New dialog_help("ASCII")
        dlgHelp.ShowDialog()
    End Sub
End Class
