Public Class Master_Menu
    Inherits System.Windows.Forms.Form
    Public Parish_ID As Integer
    Public Parish_Name As String
End Class
