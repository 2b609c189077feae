Imports QuabeTro.My

''' <summary>The service-setting admin: Add_A_Setting and Edit_A_Setting.</summary>
Public Class SettingTests

    ''' <summary>
    ''' Collapses runs of spaces to one, so the asserted text does not depend on how the form pads a
    ''' setting's name before its status.
    ''' </summary>
    Private Shared Function Items(list As Object) As String()
        Return CType(list.Items, IEnumerable).Cast(Of Object)().Select(Function(i) Text.RegularExpressions.Regex.Replace(i.ToString(), " +", " ")).ToArray()
    End Function

    <Fact>
    Public Sub Add_A_Setting_loads_the_lookups_and_saves_a_new_setting_last()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Dim Setting = WindowsStandInTests.Open_Add_A_Setting()
                  Assert.Equal({"M", "O", "OM", "OP", "P", "PM"}, Items(Setting.ComboBox1))
                  Assert.Equal({"USB", "MP3", "Andrd/iPhn"}, Items(Setting.ComboBox4))
                  Assert.Equal({"Allen", "Rodgers"}, Items(Setting.ComboBox2))
                  ' Only parish 1's settings are listed, in Sort_Order, each with Active or
                  ' Inactive.
                  Assert.Equal({"Sunday 9 Active", "Sunday 11 Active", "Misa Active", "Old Vigil Inactive"}, Items(Setting.ListBox1))
                  Setting.TextBox1.Text = "Vigil"
                  Setting.ComboBox1.SelectedItem = "O"
                  Setting.ComboBox2.SelectedIndex = 1
                  Setting.TextBox3.Text = "Ann"
                  ' Button1 saves the new setting and appends it to the list.
                  Setting.Button1.PerformClick()
                  Assert.Equal("Vigil Active", Items(Setting.ListBox1).Last())
              End Sub)
        Assert.Equal({"Update Complete"}, H.Shown)
        ' The new row takes ID 6 and Sort_Order 5, after parish 1's four. Rodgers at index 1
        ' stores Organ_Number 2, the organ volume defaults to 100, Piano_Number is -1 for the
        ' organ-only code, and TextBox3 lands in Site_Coord_1_Name.
        Assert.Equal({"6|1|5|Vigil|O|2|100||-1|1|Ann|1|0"},
                     H.Query("SELECT Church_Setting_ID, Parish_ID, Sort_Order, Church_Setting_Descrip, Instrument, Organ_Number, Organ_Volume, Organ_Interface, Piano_Number, Media_Source, Site_Coord_1_Name, Active, GeniSys FROM Church_Setting WHERE Church_Setting_ID = 6"))
    End Sub

    <Fact>
    Public Sub Beside_GeniSys_rows_the_list_names_each_setting_and_a_new_one_moved_up_saves_in_its_place()
        ' Parish 1's settings shift to Sort_Order 2 to 5, and a GeniSys row, ID 6, takes
        ' Sort_Order 1.
        Dim H As New Harness(Rows.Parishes & "UPDATE Church_Setting SET Sort_Order = Sort_Order + 1 WHERE Parish_ID = 1;" &
            "INSERT INTO Church_Setting (Church_Setting_ID, Parish_ID, Sort_Order, Church_Setting_Descrip, Instrument, English, Spanish, Active, Voice, PC_Vol, GeniSys) VALUES (6, 1, 1, 'GeniSys', 'M', 1, 0, 1, 0, 35, 1);")
        H.Run(Sub()
                  Dim Setting = WindowsStandInTests.Open_Add_A_Setting()
                  ' The GeniSys row is left out of the list.
                  Assert.Equal({"Sunday 9 Active", "Sunday 11 Active", "Misa Active", "Old Vigil Inactive"}, Items(Setting.ListBox1))
                  Setting.TextBox1.Text = "Vigil"
                  Setting.ComboBox1.SelectedItem = "O"
                  Setting.ComboBox2.SelectedIndex = 1
                  Setting.Button1.PerformClick()
                  ' The new setting, ID 7, is fifth in the list. Button4 moves it above Old Vigil,
                  ' and Button2 saves the order.
                  Setting.ListBox1.SelectedIndex = 4
                  Setting.Button4.PerformClick()
                  Setting.Button2.PerformClick()
              End Sub)
        ' The GeniSys row keeps 1, and the listed settings take 2 onward in list order.
        Assert.Equal({"6|1", "1|2", "2|3", "3|4", "7|5", "4|6"}, H.Query("SELECT Church_Setting_ID, Sort_Order FROM Church_Setting WHERE Parish_ID = 1 ORDER BY Sort_Order"))
    End Sub

    <Fact>
    Public Sub Save_Setting_refuses_an_empty_name_and_an_OP_without_MIDI_interfaces()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Dim Setting = WindowsStandInTests.Open_Add_A_Setting()
                  ' With no name, the save stops at the name prompt.
                  Setting.ComboBox1.SelectedItem = "M"
                  Setting.Button1.PerformClick()
                  Setting.TextBox1.Text = "Duo"
                  Setting.ComboBox1.SelectedItem = "OP"
                  Setting.ComboBox2.SelectedIndex = 0
                  Setting.ComboBox3.SelectedIndex = 0
                  ' OP with organ and piano chosen but no organ interface in ComboBox7 stops at
                  ' the interface prompt. The count stays at the five rows of Rows.Parishes.
                  Setting.Button1.PerformClick()
              End Sub)
        Assert.Equal({"Please enter a setting name", "Select Organ MIDI Interface"}, H.Shown)
        Assert.Equal({"5"}, H.Query("SELECT COUNT(*) FROM Church_Setting"))
    End Sub

    <Fact>
    Public Sub The_instrument_code_shows_and_hides_the_organ_and_piano_boxes()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Dim Setting = WindowsStandInTests.Open_Add_A_Setting()
                  ' Selects a code and returns the visibility of six boxes, in the order listed.
                  Dim Shown = Function(code As String)
                                  Setting.ComboBox1.SelectedItem = code
                                  Return String.Join(",", New Object() {Setting.ComboBox2.Visible, Setting.TextBox2.Visible, Setting.ComboBox7.Visible, Setting.ComboBox3.Visible, Setting.ComboBox8.Visible, Setting.Button6.Visible})
                              End Function
                  ' OP shows all six, O only the first two, PM only ComboBox3, and M none.
                  Assert.Equal("True,True,True,True,True,True", Shown("OP"))
                  Assert.Equal("True,True,False,False,False,False", Shown("O"))
                  Assert.Equal("False,False,False,True,False,False", Shown("PM"))
                  Assert.Equal("False,False,False,False,False,False", Shown("M"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Move_Down_and_Move_Up_then_Save_Sort_Order_store_the_new_order()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Dim Setting = WindowsStandInTests.Open_Add_A_Setting()
                  Setting.ListBox1.SelectedIndex = 0
                  ' Button5 moves Sunday 9 down one place and Button4 moves Old Vigil up one.
                  ' Nothing is stored until Button2.
                  Setting.Button5.PerformClick()
                  Setting.ListBox1.SelectedIndex = 3
                  Setting.Button4.PerformClick()
                  Assert.Equal({"Sunday 11 Active", "Sunday 9 Active", "Old Vigil Inactive", "Misa Active"}, Items(Setting.ListBox1))
                  Setting.Button2.PerformClick()
              End Sub)
        ' This form's message carries a title, which the harness records ahead of the text.
        Assert.Equal({"Title: Update Complete"}, H.Shown)
        ' Sort_Order is rewritten from 1 in list order.
        Assert.Equal({"2|1", "1|2", "4|3", "3|4"}, H.Query("SELECT Church_Setting_ID, Sort_Order FROM Church_Setting WHERE Parish_ID = 1 ORDER BY Sort_Order"))
    End Sub

    <Fact>
    Public Sub Edit_A_Setting_changes_a_setting_and_Add_A_Setting_then_lists_it_inactive()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Harness.Log_In("101", "p")
                  MyProject.Forms.Main_Menu.btnAdmin.PerformClick()
                  MyProject.Forms.Admin_Menu.Button5.PerformClick()
                  Dim Edit = MyProject.Forms.Edit_A_Setting
                  Edit.ListBox1.SelectedIndex = 1
                  ' Sunday 11's OP row loads organ Allen (1), volume 100, both interfaces, piano
                  ' Disklavier (1) and media source USB (1).
                  Assert.Equal({"Sunday 11", "OP", "Allen", "100", "Organ USB", "Disklavier", "Piano USB", "USB", "True"},
                               {Edit.TextBox1.Text, Edit.ComboBox1.Text, Edit.ComboBox2.Text, Edit.TextBox2.Text, Edit.ComboBox7.Text, Edit.ComboBox3.Text, Edit.ComboBox8.Text, Edit.ComboBox4.Text, Edit.CheckBox1.Checked.ToString()})
                  Edit.TextBox1.Text = "Sunday 10"
                  ' Switching to P and picking PianoDisc at index 1 stores the organ fields as -1,
                  ' -1 and empty, and Piano_Number as 2. Piano_Interface is stored empty too, as
                  ' the final query expects.
                  Edit.ComboBox1.SelectedItem = "P"
                  Edit.ComboBox3.SelectedIndex = 1
                  Edit.CheckBox1.Checked = False
                  Edit.btnSave.PerformClick()
                  ' Button3 returns to the Admin_Menu, whose Button4 opens Add_A_Setting over the
                  ' same table.
                  Edit.Button3.PerformClick()
                  MyProject.Forms.Admin_Menu.Button4.PerformClick()
                  Assert.Equal("Sunday 10 Inactive", Items(MyProject.Forms.Add_A_Setting.ListBox1)(1))
              End Sub)
        Assert.Equal({"Update Complete"}, H.Shown)
        Assert.Equal({"Sunday 10|P|-1|-1||2||0"},
                     H.Query("SELECT Church_Setting_Descrip, Instrument, Organ_Number, Organ_Volume, Organ_Interface, Piano_Number, Piano_Interface, Active FROM Church_Setting WHERE Church_Setting_ID = 2"))
    End Sub

End Class
