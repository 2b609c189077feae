Imports QuabeTro.My

''' <summary>CTC Practice: Practice_Login, Practice_Master_Menu, Practice_Main_Menu, Practice_Play_Selection.</summary>
Public Class PracticeTests

    ''' <summary>
    ''' Starts at the Starting_Menu and logs in through the practice login form. Which menu shows
    ''' next depends on whether the member is a master.
    ''' </summary>
    Private Shared Sub Practice_Log_In(member As String, password As String)
        MyProject.Forms.Starting_Menu.Show()
        MyProject.Forms.Starting_Menu.CTC_Practice.PerformClick()
        Dim Login = MyProject.Forms.Practice_Login
        Login.TextBox1.Text = member
        Login.TextBox2.Text = password
        Login.btnLogin.PerformClick()
    End Sub

    <Fact>
    Public Sub Member_reaches_the_practice_menu_and_picking_a_setting_keeps_its_number()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Practice_Log_In("101", "p")
                  Dim Menu = MyProject.Forms.Practice_Main_Menu
                  Assert.True(Menu.Visible)
                  Assert.Equal("St Anne", Menu.Label2.Text)
                  ' Mary has access to settings 1, 3 and 4, but Old Vigil (4) is inactive, so only
                  ' two entries are listed.
                  Assert.Equal({"Sunday 9", "Misa"}, Harness.Items(Menu.ListBox1))
                  ' Play Music with nothing selected only shows the liturgy prompt.
                  Menu.btnPlay_Music.PerformClick()
                  Menu.ListBox1.SelectedIndex = 1
                  ' Selected_Liturgy_Number holds the Church_Setting_ID, 3 for Misa, not the list
                  ' position 1.
                  Assert.Equal(3, MyProject.Forms.Practice_Login.Selected_Liturgy_Number)
              End Sub)
        Assert.Equal({"Please select the Liturgy that applies"}, H.Shown)
    End Sub

    <Fact>
    Public Sub Master_picks_a_parish_first()
        Dim H As New Harness(Rows.Parishes)
        H.Run(Sub()
                  Practice_Log_In("100", "m")
                  Dim Master = MyProject.Forms.Practice_Master_Menu
                  ' The practice master menu hides the Admin button that the ordinary master menu
                  ' uses in the admin tests.
                  Assert.False(Master.btnAdmin.Visible)
                  Master.ListBox1.SelectedIndex = 0
                  Master.btnMain_Menu.PerformClick()
                  Assert.Equal("Grace", MyProject.Forms.Practice_Main_Menu.Label2.Text)
                  Assert.Equal({"Eucharist"}, Harness.Items(MyProject.Forms.Practice_Main_Menu.ListBox1))
                  ' No setting was clicked, yet the number is 5, the ID of Grace's only setting.
                  Assert.Equal(5, MyProject.Forms.Practice_Login.Selected_Liturgy_Number)
              End Sub)
    End Sub

    <Fact>
    Public Sub Play_Music_lists_the_settings_songs_in_event_order_and_Play_gives_the_recording_address()
        ' Two more Song_List rows for setting 1 add a Psalm and a Prelude to the Entrance and
        ' Offertory songs from Rows.Events.
        Dim H As New Harness(Rows.Parishes & Rows.Events &
            "INSERT INTO Song_List VALUES (1, 'Psalm', 'Ps 23', 'Organ', 0, 100, 'Ps 23.mid'), (1, 'Prelude', 'Jesu Joy', 'Organ', 0, 100, 'Jesu Joy.mid');")
        H.Run(Sub()
                  Practice_Log_In("101", "p")
                  MyProject.Forms.Practice_Main_Menu.ListBox1.SelectedIndex = 0
                  MyProject.Forms.Practice_Main_Menu.btnPlay_Music.PerformClick()
                  Dim Songs = MyProject.Forms.Practice_Play_Selection
                  Assert.Equal({"St Anne", "Sunday 9"}, {Songs.Label1.Text, Songs.Label2.Text})
                  ' Songs follow Event_Sequence. Psalm is left out though it has a song: its
                  ' Denom0 flag is 0, and St Anne's Denomination is 0. Recessional has only a
                  ' Default_Listing row, so it does not appear.
                  Assert.Equal({"Prelude:  Jesu Joy", "Entrance:  Holy God", "Offertory:  Ave Maria"}, Harness.Items(Songs.ListBox1))
                  ' Play with no song selected shows the song prompt.
                  Songs.btnPlay.PerformClick()
                  Songs.ListBox1.SelectedIndex = 0
                  Songs.btnPlay.PerformClick()
                  ' The expected address uses the .mp3 form of the file name, with its space
                  ' written as a plus sign.
                  Assert.Equal("https://s3.us-east-2.amazonaws.com/quabetro-bucket/Church_Music/Jesu+Joy.mp3", Songs.AxWindowsMediaPlayer1.URL)
                  Songs.btnQuit.PerformClick()
                  Assert.True(Songs.IsDisposed)
                  Assert.True(MyProject.Forms.Practice_Main_Menu.Visible)
                  MyProject.Forms.Practice_Main_Menu.ListBox1.SelectedIndex = 1
                  MyProject.Forms.Practice_Main_Menu.btnPlay_Music.PerformClick()
                  ' Quit disposed the old form, so the default instance read here is a new one
                  ' built for the Misa selection.
                  Songs = MyProject.Forms.Practice_Play_Selection
                  Assert.Equal("Misa", Songs.Label2.Text)
                  Assert.Equal({"Entrance:  Pescador"}, Harness.Items(Songs.ListBox1))
              End Sub)
        Assert.Equal({"Please select a song"}, H.Shown)
    End Sub

End Class
