''' <summary>
''' Preview window, opened by Form1's Generate button, showing the built script.
''' </summary>
Public Class frmDisplayPreview

End Class
