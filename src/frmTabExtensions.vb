''' <summary>
''' Tab page for metadata extensions. It holds no data and writes nothing to the document.
''' </summary>
Public Class frmTabExtensions

End Class
