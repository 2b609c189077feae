Imports QuabeTro.My

Public Class LoginTests

    <Fact>
    Public Sub Member_reaches_the_main_menu_with_the_parish_and_only_the_members_active_settings()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Harness.Log_In("101", "p")
                  Dim Menu = MyProject.Forms.Main_Menu
                  Assert.True(Menu.Visible)
                  Assert.False(MyProject.Forms.Login.Visible)
                  Assert.Equal("St Anne", Menu.Label2.Text)
                  ' Member 101 gets two of St Anne's settings where the master, later, gets three,
                  ' so Sunday 11 is left out here.
                  Assert.Equal({"Sunday 9", "Misa"}, Harness.Items(Menu.ListBox1))
                  Menu.ListBox1.SelectedIndex = 1
                  ' Misa sits at index 1 but the expected value is 3, so Selected_Liturgy_Number
                  ' follows the chosen setting rather than its position in the list.
                  Assert.Equal(3, Menu.Selected_Liturgy_Number)
              End Sub)
        ' A good login shows no message box at all.
        Assert.Empty(H.Shown)
    End Sub

    <Fact>
    Public Sub Master_picks_a_parish_and_each_parish_picked_shows_its_own_settings()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Harness.Log_In("100", "m")
                  Dim Master = MyProject.Forms.Master_Menu
                  Assert.True(Master.Visible)
                  ' Clicking before any parish is picked gives this test's only message, Please
                  ' select a parish.
                  Master.btnMain_Menu.PerformClick()
                  Assert.Equal({"Grace", "St Anne"}, Harness.Items(Master.ListBox1))
                  Master.ListBox1.SelectedIndex = 0
                  Master.btnMain_Menu.PerformClick()
                  Assert.Equal("Grace", MyProject.Forms.Main_Menu.Label2.Text)
                  Assert.Equal({"Eucharist"}, Harness.Items(MyProject.Forms.Main_Menu.ListBox1))
                  ' Grace's single setting is expected to give liturgy number 5 without the test
                  ' selecting it.
                  Assert.Equal(5, MyProject.Forms.Main_Menu.Selected_Liturgy_Number)
                  ' Quitting the main menu returns a master to the master menu, where another
                  ' parish can be picked.
                  MyProject.Forms.Main_Menu.btnQuit.PerformClick()
                  Assert.True(Master.Visible)
                  Master.ListBox1.SelectedIndex = 1
                  Master.btnMain_Menu.PerformClick()
                  Assert.Equal("St Anne", MyProject.Forms.Main_Menu.Label2.Text)
                  Assert.Equal({"Sunday 9", "Sunday 11", "Misa"}, Harness.Items(MyProject.Forms.Main_Menu.ListBox1))
              End Sub)
        Assert.Equal({"Please select a parish"}, H.Shown)
    End Sub

    <Fact>
    Public Sub Wrong_password_and_empty_boxes_give_their_message_and_go_nowhere()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  ' Three failing logins in a row on the same Login form: a wrong password, an
                  ' empty member number and an empty password.
                  Harness.Log_In("101", "wrong")
                  Harness.Log_In("", "p")
                  Harness.Log_In("101", "")
                  Assert.True(MyProject.Forms.Login.Visible)
                  Assert.False(MyProject.Forms.Main_Menu.Visible)
                  Assert.False(MyProject.Forms.Master_Menu.Visible)
              End Sub)
        ' The messages come in the order of the attempts, one for each.
        Assert.Equal({"The member number or password is wrong", "Please enter your member number", "Please enter your password"}, H.Shown)
    End Sub

    <Fact>
    Public Sub Admin_menu_shows_the_parish_and_quits_to_the_right_menu()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Harness.Log_In("101", "p")
                  MyProject.Forms.Main_Menu.btnAdmin.PerformClick()
                  Dim Admin = MyProject.Forms.Admin_Menu
                  Assert.Equal("St Anne", Admin.Label2.Text)
                  ' Button1 is hidden from member 101 but visible, with Button2, when the master
                  ' opens the admin menu.
                  Assert.False(Admin.Button1.Visible)
                  Admin.btnQuit.PerformClick()
                  Assert.True(MyProject.Forms.Main_Menu.Visible)
              End Sub)
        ' A second Harness gives the master a fresh database and its own Run thread, apart from
        ' the member's run above.
        Dim M As New Harness(Rows.Parishes)
        M.Run(Sub()
                  Harness.Log_In("100", "m")
                  MyProject.Forms.Master_Menu.ListBox1.SelectedIndex = 0
                  MyProject.Forms.Master_Menu.btnAdmin.PerformClick()
                  Dim Admin = MyProject.Forms.Admin_Menu
                  Assert.Equal("Grace", Admin.Label2.Text)
                  Assert.True(Admin.Button1.Visible And Admin.Button2.Visible)
                  Admin.btnQuit.PerformClick()
                  ' Quitting the admin menu goes back to the menu the user came from, here the
                  ' master menu.
                  Assert.True(MyProject.Forms.Master_Menu.Visible)
              End Sub)
    End Sub

End Class
