Public Class Practice_Master_Menu
    Inherits System.Windows.Forms.Form
    Public Parish_ID As Integer
End Class
