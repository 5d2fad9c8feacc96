Imports System.Globalization

''' <summary>
''' One domain value of an attribute: enumerated ("enum", AttribDomain_Enum), range ("range",
''' AttribDomain_Range), codeset ("codeset", String "name£source") or unrepresentable ("unrep",
''' String). Only the boxes of the chosen type are used.
''' </summary>
Public Class frmDomainValue
    ''' <summary>
    ''' Type tag and value move together: oDomain holds an AttribDomain_Enum for "enum", an
    ''' AttribDomain_Range for "range" and a String otherwise, and OK replaces both.
    ''' </summary>
    Private sDomType As String
    Private oDomain As Object
    Private bUpdate As Boolean = False
    ''' <summary>
    ''' Separates the codeset name from its source in the single string a codeset value is kept as.
    ''' </summary>
    Private Shared sPdelim As String = "£"

    ''' <summary>
    ''' sType "" asks for a new value of any type. Otherwise oValue is edited and its type stays,
    ''' because an enumerated or range node may hold nested attributes.
    ''' </summary>
    Public Sub New(ByVal sType As String, ByVal oValue As Object)
        InitializeComponent()
        sDomType = sType
        oDomain = oValue
    End Sub

    ''' <summary>
    ''' The form opens with Enumerated chosen and only its boxes enabled.
    ''' </summary>
    Private Sub frmDomainValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty sDomType matches no case, so a new value starts with every box empty.
        Select Case sDomType
            Case "enum"
                Dim ed As AttribDomain_Enum = CType(oDomain, AttribDomain_Enum)
                txtEnumValue.Text = ed.DomainValue
                txtEnumDef.Text = ed.ValueDef
                txtEnumSource.Text = ed.DefSource
            Case "range"
                Dim rd As AttribDomain_Range = CType(oDomain, AttribDomain_Range)
                txtMin.Text = rd.DomMinimum
                txtMax.Text = rd.DomMaximum
                txtUnits.Text = rd.MeasureUnits
                ' A resolution of 0 reads as unset.
                If rd.Resolution <> 0 Then txtResolution.Text = rd.Resolution.ToString(CultureInfo.InvariantCulture)
                rdoRange.Checked = True
            Case "codeset"
                ' A string with no "£" gives one part, and the source box stays empty.
                Dim f() As String = Split(CStr(oDomain), sPdelim)
                txtCodesetName.Text = f(0)
                If f.Length > 1 Then txtCodesetSource.Text = f(1)
                rdoCodeset.Checked = True
            Case "unrep"
                txtUnrep.Text = CStr(oDomain)
                rdoUnrep.Checked = True
        End Select
        ' The type buttons work only for a new value; when editing, the preset button stays
        ' checked and locked.
        panelType.Enabled = (sDomType = "")
    End Sub

    ''' <summary>
    ''' All four buttons share this handler, so only the group of the checked button is enabled and
    ''' the others' boxes are ignored on OK.
    ''' </summary>
    Private Sub rdo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoEnum.CheckedChanged, rdoRange.CheckedChanged, rdoCodeset.CheckedChanged, rdoUnrep.CheckedChanged
        grpEnum.Enabled = rdoEnum.Checked
        grpRange.Enabled = rdoRange.Checked
        grpCodeset.Enabled = rdoCodeset.Checked
        grpUnrep.Enabled = rdoUnrep.Checked
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim sError As String = ""
        ' Stays 0 when the resolution box is empty, and 0 is what the load code shows as an empty
        ' box.
        Dim dRes As Decimal = 0
        ' Only the checked type's boxes are tested, and only the first failing check is reported.
        If rdoEnum.Checked AndAlso blank(txtEnumValue, txtEnumDef, txtEnumSource) Then
            sError = "The enumerated domain needs a value, a definition and a definition source!"
        ElseIf rdoRange.Checked AndAlso blank(txtMin, txtMax) Then
            sError = "The range domain needs a minimum and a maximum!"
        ElseIf rdoRange.Checked AndAlso txtResolution.Text.Trim <> "" AndAlso _
            Not Decimal.TryParse(txtResolution.Text, NumberStyles.Float, CultureInfo.InvariantCulture, dRes) Then
            sError = "The resolution must be a number!"
        ElseIf rdoCodeset.Checked AndAlso blank(txtCodesetName, txtCodesetSource) Then
            sError = "The codeset domain needs a name and a source!"
        ElseIf rdoUnrep.Checked AndAlso blank(txtUnrep) Then
            sError = "The unrepresentable domain needs a description!"
        End If
        If sError <> "" Then
            MessageBox.Show(sError, "Insufficient information in domain value", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' An edited enumerated or range value is changed in place, so its nested attributes stay.
        If rdoEnum.Checked Then
            ' Editing reuses the caller's object; a new value gets a fresh one.
            Dim ed As AttribDomain_Enum = If(sDomType = "enum", CType(oDomain, AttribDomain_Enum), New AttribDomain_Enum)
            ed.DomainValue = txtEnumValue.Text
            ed.ValueDef = txtEnumDef.Text
            ed.DefSource = txtEnumSource.Text
            sDomType = "enum"
            oDomain = ed
        ElseIf rdoRange.Checked Then
            Dim rd As AttribDomain_Range = If(sDomType = "range", CType(oDomain, AttribDomain_Range), New AttribDomain_Range)
            ' Checks trim the text, but the values are stored as typed.
            rd.DomMinimum = txtMin.Text
            rd.DomMaximum = txtMax.Text
            rd.MeasureUnits = txtUnits.Text
            rd.Resolution = dRes
            sDomType = "range"
            oDomain = rd
        ElseIf rdoCodeset.Checked Then
            sDomType = "codeset"
            ' For example name "FIPS" and source "NIST" become "FIPS£NIST", which the load code
            ' splits again.
            oDomain = txtCodesetName.Text & sPdelim & txtCodesetSource.Text
        Else
            sDomType = "unrep"
            oDomain = txtUnrep.Text
        End If
        bUpdate = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' True as soon as any box is blank or whitespace only.
    ''' </summary>
    Private Shared Function blank(ByVal ParamArray boxes() As TextBox) As Boolean
        For Each t As TextBox In boxes
            If t.Text.Trim = "" Then Return True
        Next
        Return False
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Nothing is changed in place before OK, so after Cancel the caller's object is as it was.
        bUpdate = False
        Me.Close()
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    ''' <summary>
    ''' "enum", "range", "codeset" or "unrep".
    ''' </summary>
    Public Function getDomainType() As String
        Return sDomType
    End Function

    ''' <summary>
    ''' After OK on an edited enumerated or range value, this is the same object that was passed in.
    ''' </summary>
    Public Function getDomainValue() As Object
        Return oDomain
    End Function
End Class
