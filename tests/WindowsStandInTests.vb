Imports QuabeTro.My

''' <summary>Add_A_Setting's jobs that reach winmm.dll and WScript.Shell.</summary>
Public Class WindowsStandInTests

    Private Shared Function Open_Add_A_Setting() As Add_A_Setting
        Harness.Log_In("101", "p")
        MyProject.Forms.Main_Menu.btnAdmin.PerformClick()
        MyProject.Forms.Admin_Menu.Button4.PerformClick()
        Return MyProject.Forms.Add_A_Setting
    End Function

    <Fact>
    Public Sub Search_USB_Names_lists_the_devices_but_the_software_synth_and_opens_USB_Links()
        Environment.SetEnvironmentVariable("QUABETRO_MIDI_DEVICES", "Microsoft GS Wavetable Synth;Organ USB")
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Dim Setting = Open_Add_A_Setting()
                  Setting.ComboBox1.SelectedItem = "OP"
                  Setting.Button6.PerformClick()
                  Assert.Equal(1, Setting.Total_MIDI_Channels)
                  Assert.Equal("Organ USB", Setting.MIDI_Channel_Name(1))
                  Assert.Equal(1, Setting.Add_Source)
                  Assert.True(MyProject.Forms.USB_Links.Visible)
              End Sub)
        Assert.Empty(H.Shown)

        Environment.SetEnvironmentVariable("QUABETRO_MIDI_DEVICES", Nothing)
        Dim N As New Harness(Rows.Parishes)
        N.Run(Sub()
                  Dim Setting = Open_Add_A_Setting()
                  Setting.ComboBox1.SelectedItem = "OP"
                  Setting.Button6.PerformClick()
                  Assert.True(Setting.IsDisposed)
              End Sub)
        Assert.Equal({"MIDI player not connected"}, N.Shown)
    End Sub

    <Fact>
    Public Sub Save_Sort_Order_stores_the_moved_order_and_pops_up_Update_Complete()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Dim Setting = Open_Add_A_Setting()
                  Setting.ListBox1.SelectedIndex = 2
                  Setting.Button4.PerformClick()
                  Setting.Button2.PerformClick()
              End Sub)
        Assert.Equal({"Title: Update Complete"}, H.Shown)
        Assert.Equal({"1|1", "3|2", "2|3", "4|4"}, H.Query("SELECT Church_Setting_ID, Sort_Order FROM Church_Setting WHERE Parish_ID = 1 ORDER BY Sort_Order"))
    End Sub

End Class
