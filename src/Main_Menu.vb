Public Class Main_Menu
    Inherits System.Windows.Forms.Form
    Public Parish_Name As String
    Public Denomination As Integer
    Public Selected_Liturgy_Name As String
    Public Selected_Liturgy_Number As Integer
End Class
