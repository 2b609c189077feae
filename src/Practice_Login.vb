Public Class Practice_Login
    Inherits System.Windows.Forms.Form
    Public Master_Status As Boolean
    Public Member_Number As Integer
    Public Parish_ID As Integer
    Public Selected_Liturgy_Number As Integer
End Class
