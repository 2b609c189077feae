Public Class Login
    Inherits System.Windows.Forms.Form
    Public Master_Status As Boolean
    Public Member_Number As Integer
    Public Parish_ID As Integer
    Public Parish_Name As String
    Public Demo As Boolean
End Class
