''' <summary>
''' Builds a local file URL to help\&lt;name&gt;.html under the startup folder and shows that page
''' in an embedded browser.
''' </summary>
Public Class dialog_help
    Public Sub New(ByVal helpFileName As String)
        MyBase.New()
        InitializeComponent()
        Me.fileName = "file:///" & Application.StartupPath & "\help\" & helpFileName & ".html"
        'Navigate 
        WebBrowser_help.Navigate(fileName)
    End Sub

    Private fileName As String = ""

End Class
