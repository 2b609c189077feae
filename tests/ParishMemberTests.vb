Imports QuabeTro.My

''' <summary>The parish and member admin: Edit_A_Parish, Add_A_Parish, Add_A_Member, Edit_A_Member.</summary>
Public Class ParishMemberTests

    ''' <summary>
    ''' Logs in as member 100, the row with Master = 1, and picks the second entry of the master's
    ''' parish list before opening Admin. Every parish test starts from the Admin_Menu returned
    ''' here.
    ''' </summary>
    Private Shared Function Open_Admin_As_Master() As Admin_Menu
        Harness.Log_In("100", "m")
        MyProject.Forms.Master_Menu.ListBox1.SelectedIndex = 1
        MyProject.Forms.Master_Menu.btnAdmin.PerformClick()
        Return MyProject.Forms.Admin_Menu
    End Function

    ''' <summary>
    ''' Logs a member in and returns the entries of their main menu list. A test can then check
    ''' which service settings that member's access rows and password now give.
    ''' </summary>
    Private Shared Function Main_Menu_Settings(member As String, password As String) As String()
        Harness.Log_In(member, password)
        Return Harness.Items(MyProject.Forms.Main_Menu.ListBox1)
    End Function

    <Fact>
    Public Sub Edit_A_Parish_loads_a_parish_and_Save_and_Quit_writes_every_field()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Open_Admin_As_Master().Button2.PerformClick()
                  Dim Parish = MyProject.Forms.Edit_A_Parish
                  ' The list reads name, city and state and is ordered by name, so Grace (ID 2)
                  ' comes before St Anne (ID 1).
                  Assert.Equal({"Grace, Salem, OR", "St Anne, Dover, DE"}, Harness.Items(Parish.ListBox1))
                  Parish.ListBox1.SelectedIndex = 1
                  ' St Anne's stored Denomination 0 loads into ComboBox1 as Catholic.
                  Assert.Equal({"St Anne", "Catholic", "Dover", "DE", "St Anne.jpg"}, {Parish.TextBox1.Text, Parish.ComboBox1.Text, Parish.TextBox4.Text, Parish.TextBox5.Text, Parish.TextBox11.Text})
                  Parish.ComboBox1.SelectedIndex = 2
                  Parish.TextBox2.Text = "9 Elm St"
                  Parish.TextBox12.Text = "Ray Cole"
                  Parish.TextBox14.Text = "ray@example.org"
                  Parish.CheckBox1.Checked = False
                  Parish.Button1.PerformClick()
                  Assert.True(MyProject.Forms.Admin_Menu.Visible)
              End Sub)
        ' Denomination is stored as the combo index picked (2), and the cleared CheckBox1 stores
        ' Active as 0. Fields left alone keep their loaded values.
        Assert.Equal({"St Anne|2|9 Elm St|Dover|DE|St Anne.jpg|Ray Cole|ray@example.org|0"},
                     H.Query("SELECT Parish_Name, Denomination, Address1, City, State, Picture_File, Music_Director_Name, Music_Director_Email, Active FROM Parish_Master WHERE Parish_ID = 1"))
    End Sub

    <Fact>
    Public Sub Edit_A_Parish_loads_a_twelfth_denomination_and_a_parish_with_a_comma_in_its_name()
        ' Denominations 5 to 11 make Orthodox the twelfth entry (index 11). Parish 3's name holds
        ' a comma, the same character the list uses between name, city and state.
        Dim H As New Harness(Rows.Parishes &
            "INSERT INTO Denomination (Denom_No, Denom_Name) VALUES (5, 'D5'), (6, 'D6'), (7, 'D7'), (8, 'D8'), (9, 'D9'), (10, 'D10'), (11, 'Orthodox');" &
            "INSERT INTO Parish_Master (Parish_ID, Parish_Name, Denomination, City, State, Active) VALUES (3, 'St Peter, Apostle', 11, 'Dover', 'DE', 1);")
        H.Run(Sub()
                  Open_Admin_As_Master().Button2.PerformClick()
                  Dim Parish = MyProject.Forms.Edit_A_Parish
                  ' Index 1 and then index 2 loads the fields twice, so the second load must
                  ' replace all of St Anne's values.
                  Parish.ListBox1.SelectedIndex = 1
                  Parish.ListBox1.SelectedIndex = 2
                  Assert.Equal({"St Peter, Apostle", "Orthodox"}, {Parish.TextBox1.Text, Parish.ComboBox1.Text})
                  Parish.TextBox2.Text = "1 Main St"
                  Parish.Button1.PerformClick()
              End Sub)
        ' St Anne's Address1 stays empty, so the save went to parish 3 alone despite the earlier
        ' selection of parish 1.
        Assert.Equal({"1|", "3|1 Main St"}, H.Query("SELECT Parish_ID, Address1 FROM Parish_Master WHERE Parish_ID IN (1, 3) ORDER BY Parish_ID"))
    End Sub

    <Fact>
    Public Sub Save_and_Continue_reloads_the_list_and_without_a_denomination_saves_the_name_only()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Open_Admin_As_Master().Button2.PerformClick()
                  Dim Parish = MyProject.Forms.Edit_A_Parish
                  Parish.ListBox1.SelectedIndex = 1
                  Parish.TextBox1.Text = "St Agnes"
                  ' Button2 saves without closing: the list is rebuilt with the new name and the
                  ' fields are cleared.
                  Parish.Button2.PerformClick()
                  Assert.Equal({"Grace, Salem, OR", "St Agnes, Dover, DE"}, Harness.Items(Parish.ListBox1))
                  Assert.Equal("", Parish.TextBox4.Text)
                  Parish.ListBox1.SelectedIndex = 0
                  ' With no denomination picked, the save shows the prompt. As the final query
                  ' shows, it writes the new name while City keeps Salem rather than Eugene.
                  Parish.ComboBox1.SelectedIndex = -1
                  Parish.TextBox1.Text = "Grace Church"
                  Parish.TextBox4.Text = "Eugene"
                  Parish.Button2.PerformClick()
              End Sub)
        ' Only the denomination prompt appears, and neither Save and Continue shows Update
        ' Complete.
        Assert.Equal({"Click on the denomination to make sure that it is selected"}, H.Shown)
        Assert.Equal({"St Agnes|Dover", "Grace Church|Salem"}, H.Query("SELECT Parish_Name, City FROM Parish_Master ORDER BY Parish_ID"))
    End Sub

    <Fact>
    Public Sub Add_A_Parish_adds_a_parish_that_Edit_A_Parish_then_lists()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Open_Admin_As_Master().Button1.PerformClick()
                  Dim Parish = MyProject.Forms.Add_A_Parish
                  ' The first save, with no name, shows nothing. The second stops at the
                  ' denomination prompt. Only the third, with a denomination, saves and clears the
                  ' form.
                  Parish.btnSave.PerformClick()
                  Parish.TextBox1.Text = "St Luke"
                  Parish.btnSave.PerformClick()
                  Parish.ComboBox1.SelectedIndex = 2
                  Parish.TextBox4.Text = "Akron"
                  Parish.TextBox5.Text = "OH"
                  Parish.TextBox12.Text = "Lou"
                  Parish.CheckBox1.Checked = True
                  Parish.btnSave.PerformClick()
                  Assert.Equal("", Parish.TextBox1.Text)
                  Parish.btnQuit.PerformClick()
                  ' Button2 on the Admin_Menu reopens Edit_A_Parish, whose list now includes the
                  ' new row.
                  MyProject.Forms.Admin_Menu.Button2.PerformClick()
                  Assert.Contains("St Luke, Akron, OH", Harness.Items(MyProject.Forms.Edit_A_Parish.ListBox1))
              End Sub)
        Assert.Equal({"Click on the denomination to make sure that it is selected", "Update Complete"}, H.Shown)
        ' The new parish gets ID 3, one past the highest in Rows.Parishes, and Denomination 2 from
        ' combo index 2.
        Assert.Equal({"3|St Luke|2|Akron|OH|Lou|1"}, H.Query("SELECT Parish_ID, Parish_Name, Denomination, City, State, Music_Director_Name, Active FROM Parish_Master WHERE Parish_ID = 3"))
    End Sub

    <Fact>
    Public Sub Add_A_Member_adds_a_member_who_logs_in_to_only_the_ticked_settings()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  ' Member 101 is not a master, so Admin opens straight from the main menu for her
                  ' own parish, St Anne.
                  Harness.Log_In("101", "p")
                  MyProject.Forms.Main_Menu.btnAdmin.PerformClick()
                  MyProject.Forms.Admin_Menu.Button7.PerformClick()
                  Dim Member = MyProject.Forms.Add_A_Member
                  Assert.Equal("St Anne", Member.Label2.Text)
                  Member.TextBox2.Text = "pw"
                  ' Saving with no name shows the name prompt and writes nothing.
                  Member.btnSave.PerformClick()
                  Member.TextBox1.Text = "Joe"
                  ' The checklist holds parish 1's settings in Sort_Order: Sunday 9, Sunday 11,
                  ' Misa, Old Vigil. Indices 1 and 2 therefore grant settings 2 and 3.
                  Member.CheckedListBox1.SetItemChecked(1, True)
                  Member.CheckedListBox1.SetItemChecked(2, True)
                  Member.btnSave.PerformClick()
              End Sub)
        ' The new number 103 is one past the highest existing member, 102.
        Assert.Equal({"Please enter the member's name", "New member number: 103"}, H.Shown)
        Assert.Equal({"1|Joe|pw|0|0"}, H.Query("SELECT Parish_ID, Member_Name, Password, Master, Demo FROM Member_Profile WHERE Member_Number = 103"))
        ' A second Run logs Joe in with his new password, and he sees exactly the two ticked
        ' settings.
        H.Run(Sub() Assert.Equal({"Sunday 11", "Misa"}, Main_Menu_Settings("103", "pw")))
    End Sub

    <Fact>
    Public Sub Edit_A_Member_changes_the_ticks_and_the_members_main_menu_follows()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Harness.Log_In("101", "p")
                  MyProject.Forms.Main_Menu.btnAdmin.PerformClick()
                  MyProject.Forms.Admin_Menu.Button8.PerformClick()
                  Dim Member = MyProject.Forms.Edit_A_Member
                  ' The parish's members are listed by name.
                  Assert.Equal({"Demo", "Mary", "Master"}, Harness.Items(Member.ListBox1))
                  Member.ListBox1.SelectedIndex = 1
                  Assert.Equal({"Mary", "p"}, {Member.TextBox1.Text, Member.TextBox2.Text})
                  ' Mary's access rows for settings 1, 3 and 4 show as ticks at indices 0, 2 and
                  ' 3.
                  Assert.Equal({0, 2, 3}, Member.CheckedListBox1.CheckedIndices.Cast(Of Integer)().ToArray())
                  ' After these two changes her access is settings 2, 3 and 4.
                  Member.CheckedListBox1.SetItemChecked(0, False)
                  Member.CheckedListBox1.SetItemChecked(1, True)
                  Member.TextBox2.Text = "p2"
                  Member.btnSave.PerformClick()
              End Sub)
        Assert.Equal({"Update Complete"}, H.Shown)
        ' Old Vigil is inactive, so of settings 2, 3 and 4 only Sunday 11 and Misa reach her main
        ' menu. The login only works with the new password.
        H.Run(Sub() Assert.Equal({"Sunday 11", "Misa"}, Main_Menu_Settings("101", "p2")))
    End Sub

End Class
