''' <summary>
''' Options dialog that the main menu opens modally; it declares no members here.
''' </summary>
Public Class frmOptions

End Class
