''' <summary>
''' The Master Menu for CTC Practice: the picked parish's Practice_Main_Menu; no admin here.
''' </summary>
Public Class Practice_Master_Menu
    Inherits Master_Menu

    Private Sub Practice_Master_Menu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Practice Master Menu"
        btnAdmin.Visible = False
    End Sub

    Protected Overrides Sub Show_Main_Menu()
        My.Forms.Practice_Main_Menu = Nothing
        Practice_Main_Menu.Show()
    End Sub

    Protected Overrides Sub Close_Login()
        Practice_Login.Close()
    End Sub
End Class
