''' <summary>
''' The loading window.
''' </summary>
Public Class LoadingDialog
    Inherits System.Windows.Forms.Form
End Class
