Public Class frmTermsDesc

    ' Terms are stored as type, delimiter, count, e.g. "Complete chain£12".
    Private Const sPdelim As String = "£"
    Private sTerm As String
    Private bUpdate As Boolean

    ' FGDC domains of the point and vector object types.
    Private Shared asSDTS() As String = {"Point", "Entity point", "Label point", "Area point", _
        "Node, planar graph", "Node, network", "String", "Link", "Complete chain", "Area chain", _
        "Network chain, planar graph", "Network chain, nonplanar graph", _
        "Circular arc, three point center", "Elliptical arc", "Uniform B-spline", "Piecewise Bezier", _
        "Ring with mixed composition", "Ring composed of strings", "Ring composed of chains", _
        "Ring composed of arcs", "G-polygon", "GT-polygon composed of rings", _
        "GT-polygon composed of chains", "Universe polygon composed of rings", _
        "Universe polygon composed of chains", "Void polygon composed of rings", _
        "Void polygon composed of chains"}
    Private Shared asVPF() As String = {"Node", "Edge", "Face", "Text"}

    Public Sub New(ByVal sTerm As String, ByVal isSDTS As Boolean)
        InitializeComponent()
        Me.sTerm = sTerm
        'Default to no update
        bUpdate = False
        If isSDTS Then
            cboxType.Items.AddRange(asSDTS)
        Else
            Me.Text = Replace(Me.Text, "SDTS", "VPF")
            lblType.Text = Replace(lblType.Text, "SDTS", "VPF")
            cboxType.Items.AddRange(asVPF)
        End If
        ' A new term is the delimiter alone: no type and a count of 0. A type read from a file
        ' that is not in the domain is kept as an extra item.
        Dim asSplit() As String = Split(sTerm, sPdelim)
        If asSplit(0) <> "" Then
            If Not cboxType.Items.Contains(asSplit(0)) Then cboxType.Items.Add(asSplit(0))
            cboxType.SelectedItem = asSplit(0)
        End If
        txtCount.Text = "0"
        If asSplit.Length > 1 AndAlso asSplit(1).Trim <> "" Then txtCount.Text = asSplit(1).Trim
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getTerm() As String
        Return sTerm
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim iCount As Integer
        If cboxType.SelectedIndex = -1 Then
            MessageBox.Show("An object type is required.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Not Integer.TryParse(txtCount.Text.Trim, iCount) OrElse iCount < 0 OrElse iCount > 1000000 Then
            MessageBox.Show("The object count must be a whole number from 0 to 1,000,000.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The count is always written as digits.
        sTerm = CStr(cboxType.SelectedItem) & sPdelim & iCount.ToString
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' sTerm keeps the text passed in.
        bUpdate = False
        Me.Close()
    End Sub

End Class
