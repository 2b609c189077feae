''' <summary>
''' The Login screen for CTC Practice: a master goes on to Practice_Master_Menu, anyone else to
''' Practice_Main_Menu, which keeps the picked setting here.
''' </summary>
Public Class Practice_Login
    Inherits Login
    Public Selected_Liturgy_Number As Integer

    Private Sub Practice_Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "QuabeTro Practice Login"
    End Sub

    Protected Overrides Sub Show_Menu()
        If Master_Status Then
            Practice_Master_Menu.Show()
        Else
            Practice_Main_Menu.Show()
        End If
    End Sub
End Class
