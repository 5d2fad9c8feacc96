Public Class frmPolyPoints

    ''' <summary>
    ''' These fields are Shared, so the caller can still read the point through the getters once
    ''' the dialog is gone.
    ''' </summary>
    Public Shared sLatitude As String = ""
    Public Shared sLongitude As String = ""
    Public Shared bUpdate As Boolean = False

    Public Sub New()
        Me.New("", "")
    End Sub

    ''' <summary>
    ''' Takes the two halves of a stored "lat long" pair.
    ''' </summary>
    Public Sub New(ByVal sLat As String, ByVal sLong As String)
        InitializeComponent()
        sLatitude = sLat
        sLongitude = sLong
        bUpdate = False
    End Sub

    Private Sub frmPolyPoints_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtLat.Text = sLatitude
        txtLong.Text = sLongitude
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim dLat, dLong As Decimal
        If Not Decimal.TryParse(txtLat.Text.Trim, dLat) OrElse dLat < -90 OrElse dLat > 90 Then
            MessageBox.Show("Latitude must be a number from -90 to 90", "G-ring point error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Not Decimal.TryParse(txtLong.Text.Trim, dLong) OrElse dLong < -180 OrElse dLong > 180 Then
            MessageBox.Show("Longitude must be a number from -180 to 180", "G-ring point error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The caller joins the two with a space, so they are stored as plain decimal text.
        sLatitude = dLat.ToString
        sLongitude = dLong.ToString
        bUpdate = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getLat() As String
        Return sLatitude
    End Function

    Public Function getLong() As String
        Return sLongitude
    End Function

End Class
