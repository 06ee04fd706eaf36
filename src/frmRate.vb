''' <summary>
''' Shown with ShowDialog from Help > Rate the application; this class adds no behaviour.
''' </summary>
Public Class frmRate

End Class
