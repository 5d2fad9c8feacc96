''' <summary>
''' Dialog that lets the user remove, replace or keep an XML stylesheet reference. The caller passes
''' the current value to the constructor and, after the form closes, reads the result from the
''' shared field strNewHref. OK sets that field from the selected radio button, and Cancel restores
''' the original. The radio handlers show or hide the controls for entering a new path.
''' </summary>
Public Class frmXMLchangeStyle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are shared, so they outlive the form instance. Each construction overwrites
    ''' both.
    ''' </summary>
    Public Shared strNewHref As String = ""
    Public Shared strOldHref As String = ""

    Public Sub New(ByVal strHrefIn As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        strOldHref = strHrefIn
        ' Closing the window without a button keeps the stylesheet as it was.
        strNewHref = strHrefIn

    End Sub

    Private Sub frmXMLchangeStyle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtOldStyle.Text = strOldHref
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles btnOK.Click

        If rdoNone.Checked = True Then
            strNewHref = ""
        ElseIf rdoChange.Checked = True Then
            If Len(txtNewStyle.Text) > 0 Then
                ' Only a newly entered path gets single quotes added. An empty box means no
                ' stylesheet rather than keeping the old one.
                strNewHref = "'" & txtNewStyle.Text & "'"
            Else
                strNewHref = ""
            End If
        Else
            ' When neither None nor Change is checked, the existing reference is kept.
            strNewHref = strOldHref
        End If

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles btnCancel.Click

        strNewHref = strOldHref

        Me.Close()

    End Sub


    Private Sub rdoNone_CheckedChanged(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles rdoNone.CheckedChanged

        Label3.Visible = False
        btnBrowse.Visible = False
        txtNewStyle.Visible = False
        ' Clearing the box means a later switch back to Change starts empty.
        txtNewStyle.Text = ""

    End Sub

    Private Sub rdoChange_CheckedChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles rdoChange.CheckedChanged

        Label3.Visible = True
        btnBrowse.Visible = True
        txtNewStyle.Visible = True
        txtNewStyle.Focus()

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles btnBrowse.Click

        Dim sTempFileName As String = ""

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            sTempFileName = OpenFileDialog1.FileName
            ' The chosen path only fills the box. strNewHref changes only when OK is clicked.
            txtNewStyle.Text = sTempFileName
        End If

    End Sub

End Class
