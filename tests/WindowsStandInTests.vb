Imports QuabeTro.My

''' <summary>Add_A_Setting's jobs that reach winmm.dll and WScript.Shell.</summary>
Public Class WindowsStandInTests

    ''' <summary>
    ''' Logs in as user 101 and clicks through Main_Menu and Admin_Menu's Button4, so Add_A_Setting
    ''' is reached by the same path a user takes.
    ''' </summary>
    Friend Shared Function Open_Add_A_Setting() As Add_A_Setting
        Harness.Log_In("101", "p")
        MyProject.Forms.Main_Menu.btnAdmin.PerformClick()
        MyProject.Forms.Admin_Menu.Button4.PerformClick()
        Return MyProject.Forms.Add_A_Setting
    End Function

    <Fact>
    Public Sub Search_USB_Names_lists_the_devices_but_the_software_synth_and_USB_Links_fills_the_names()
        ' The devices come from this variable's semicolon-separated names, and the first one is
        ' dropped as the software synth, so two channels remain.
        Environment.SetEnvironmentVariable("QUABETRO_MIDI_DEVICES", "Microsoft GS Wavetable Synth;Organ USB;Piano USB")
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Dim Setting = Open_Add_A_Setting()
                  Setting.ComboBox1.SelectedItem = "OP"
                  Setting.Button6.PerformClick()
                  Assert.Equal(2, Setting.Total_MIDI_Channels)
                  ' Channels are numbered from 1, in the order the variable lists them.
                  Assert.Equal({"Organ USB", "Piano USB"}, {Setting.MIDI_Channel_Name(1), Setting.MIDI_Channel_Name(2)})
                  Assert.Equal(1, Setting.Add_Source)
                  Dim Links = MyProject.Forms.USB_Links
                  Assert.True(Links.Visible)
                  ' Choosing entries 0 and 1 in the two USB_Links lists and pressing OK copies
                  ' those names into ComboBox7 and ComboBox8.
                  Links.ComboBox1.SelectedIndex = 0
                  Links.ComboBox2.SelectedIndex = 1
                  Links.btnOK.PerformClick()
                  Assert.Equal({"Organ USB", "Piano USB"}, {Setting.ComboBox7.Text, Setting.ComboBox8.Text})
              End Sub)
        Assert.Empty(H.Shown)

        ' With the variable cleared no device is found, so Button6 shows the not-connected message
        ' and the form ends up disposed.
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

End Class
