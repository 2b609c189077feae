Imports System.IO
Imports NAudio.Midi
Imports QuabeTro.My

''' <summary>CTC Runtime and Streamer from a stand-in C: drive (the folder "C:\C2C\" and its files).</summary>
Public Class RuntimeTests
    ''' <summary>
    ''' Each song line is event, song, file name, transposition, a further number and the instrument
    ''' code. The MIDI test shows the transposition at work: 2 turns note 60 into 62.
    ''' </summary>
    ReadOnly Song_Lines As String() = {"Entrance,Holy God,Holy_God.mp3,0,100,O", "Recessional,Now Thank,Now_Thank.mid,2,50,O"}

    ''' <summary>
    ''' Writes the selected-liturgy file the runtime screen reads: parish, setting, the
    ''' comma-separated settings line, the number of songs, then one line per song.
    ''' </summary>
    Private Shared Sub Drive(settings As String, ParamArray songs() As String)
        Directory.CreateDirectory("C:\C2C\")
        File.WriteAllLines("C:\C2C\Selected_Liturgy_Info.txt", {"St Anne", "Sunday 9", settings, songs.Length.ToString()}.Concat(songs))
    End Sub

    ''' <summary>Starts the program's CTC Runtime (or Streamer) button and answers Yes to reading the C: drive.</summary>
    Private Shared Function Open_Screen(h As Harness, Optional streamer As Boolean = False) As Runtime_Play_Selection
        ' The answer is queued before the click because the button asks at once whether to read
        ' the C: drive, and the harness replies with the queued result.
        h.Answers.Enqueue(DialogResult.Yes)
        MyProject.Forms.Starting_Menu.Show()
        If streamer Then MyProject.Forms.Starting_Menu.CTC_Streamer.PerformClick() Else MyProject.Forms.Starting_Menu.CTC_Runtime.PerformClick()
        Return MyProject.Forms.Runtime_Play_Selection
    End Function

    ''' <summary>
    ''' Joins the Visible flags in order, so one assertion covers a row of controls.
    ''' </summary>
    Private Shared Function Visible(ParamArray controls() As Control) As String
        Return String.Join(",", controls.Select(Function(c) c.Visible.ToString()))
    End Function

    <Fact>
    Public Sub The_screen_shows_a_button_a_song_and_the_controls_of_the_instrument_code()
        Dim H As New Harness()
        ' A settings line of 15 fields starting with M: the two songs fill Button1 and Button2,
        ' and no organ or piano control shows.
        Drive("M,0,100,0,None,,0,0,0,1,1,1,0,,35", Song_Lines)
        H.Run(Sub()
                  Dim Screen = Open_Screen(H)
                  Assert.True(Screen.Visible)
                  Assert.Equal("Entrance" & vbCrLf & "Holy God", Screen.Button1.Text)
                  Assert.Equal("Recessional" & vbCrLf & "Now Thank", Screen.Button2.Text)
                  Assert.Equal("True,True,False,False", Visible(Screen.Button1, Screen.Button2, Screen.Button3, Screen.Button25))
                  Assert.Equal("False,False,False,False", Visible(Screen.CheckBox1, Screen.CheckBox2, Screen.Organ_Volume_Up_Down, Screen.Transpose_Up_Down))
              End Sub)
        H = New Harness()
        ' Instrument O with -1 and 120 as its second and third fields. The expected Swell, Great
        ' and Pedal values 2, 1 and 0 are this line's eleventh to thirteenth fields.
        Drive("O,-1,120,1,Allen,Organ USB,0,0,0,3,2,1,0,,35", Song_Lines)
        ' These two lines of six numbers become Organ_Stop_Config, indexed from 1 by line and by
        ' column.
        File.WriteAllLines("C:\C2C\Organ_Data.txt", {"1,2,3,4,5,6", "7,8,9,10,11,12"})
        H.Run(Sub()
                  Dim Screen = Open_Screen(H, streamer:=True)
                  Assert.Equal("True,False,True,True", Visible(Screen.CheckBox1, Screen.CheckBox2, Screen.Organ_Volume_Up_Down, Screen.Transpose_Up_Down))
                  Assert.Equal({120D, -1D}, {Screen.Organ_Volume_Up_Down.Value, Screen.Transpose_Up_Down.Value})
                  Assert.Equal(2, Screen.Organ_Data_Lines)
                  Assert.Equal({1, 6, 7, 12}, {Screen.Organ_Stop_Config(1, 1), Screen.Organ_Stop_Config(1, 6), Screen.Organ_Stop_Config(2, 1), Screen.Organ_Stop_Config(2, 6)})
                  Assert.Equal({"2", "1", "0"}, {Screen.Swell, Screen.Great, Screen.Pedal})
              End Sub)
        H = New Harness()
        ' Instrument P with a piano interface, and Piano_Data.txt's eight numbers become the
        ' patches C0 to C7.
        Drive("P,0,100,0,None,,0,0,0,1,1,1,2,Piano USB,35", Song_Lines)
        File.WriteAllLines("C:\C2C\Piano_Data.txt", {"0,1,2,3,4,5,6,7"})
        H.Run(Sub()
                  Dim Screen = Open_Screen(H)
                  Assert.Equal("True,True,False,True", Visible(Screen.CheckBox1, Screen.CheckBox2, Screen.Organ_Volume_Up_Down, Screen.Transpose_Up_Down))
                  Assert.Equal({0, 3, 7}, {Screen.C0_Patch, Screen.C3_Patch, Screen.C7_Patch})
              End Sub)
        ' Each Harness keeps its own record, so this sees only the third run's drive prompt.
        Assert.Equal({"Proper C2C USB drive not installed.  Read from C: Drive?"}, H.Shown)
    End Sub

    <Fact>
    Public Sub A_settings_line_of_the_old_format_closes_the_screen()
        Dim H As New Harness()
        ' This line has 13 fields, two fewer than the current 15, and the screen responds by
        ' closing.
        Drive("M,0,100,0,None,,0,0,0,1,1,1,0", Song_Lines)
        H.Run(Sub()
                  Dim Screen = Open_Screen(H)
                  Assert.False(Screen.Visible)
              End Sub)
        Assert.Equal("Thumb drive data file is in old format.", H.Shown.Last())
    End Sub

    <Fact>
    Public Sub An_MP3_song_sets_the_volume_and_plays_from_Work_or_List1_and_Reduce_Volume_steps_down()
        Dim H As New Harness()
        ' With 150 as the last settings field, the test expects the endpoint level to end at 1.0.
        Drive("M,0,100,0,None,,0,0,0,1,1,1,0,,150", Song_Lines)
        ' An empty file is enough, since the test checks the URL and play state, not the sound.
        File.WriteAllText("C:\C2C\Work\Holy_God.mp3", "")
        H.Run(Sub()
                  Dim Screen = Open_Screen(H)
                  NAudio.CoreAudioApi.AudioEndpointVolume.Level = 0
                  Screen.Button1.PerformClick()
                  Assert.Equal(1.0F, NAudio.CoreAudioApi.AudioEndpointVolume.Level)
                  Dim Player = MyProject.Forms.Runtime_Play_MP3
                  Assert.Equal({"Holy God", "C:\C2C\Work\Holy_God.mp3", "3"}, {Player.Label1.Text, Player.AxWindowsMediaPlayer1.URL, Player.AxWindowsMediaPlayer1.playState.ToString()})
                  Dim Steps As New List(Of Integer)
                  ' Three clicks give 33, 11 and 4, each about a third of the last, and a fourth
                  ' click closes the player.
                  For x = 1 To 3
                      Player.Reduce_Volume.PerformClick()
                      Steps.Add(Player.AxWindowsMediaPlayer1.settings.volume)
                  Next
                  Assert.Equal({33, 11, 4}, Steps)
                  Assert.False(Player.IsDisposed)
                  Player.Reduce_Volume.PerformClick()
                  Assert.True(Player.IsDisposed)
                  ' With CheckBox1 ticked, the next song is looked for under List1 rather than
                  ' Work, and as an .mp3 though its song line names a .mid.
                  Screen.CheckBox1.Checked = True
                  Screen.Button2.PerformClick()
                  Assert.Equal("C:\C2C\List1\Now_Thank.mp3", MyProject.Forms.Runtime_Play_MP3.AxWindowsMediaPlayer1.URL)
              End Sub)
    End Sub

    ''' <summary>
    ''' Writes a one-track MIDI file at 480 ticks per quarter note and 500000 microseconds per
    ''' quarter (120 beats a minute): a main volume of 90, then each note held for ticks ticks, one
    ''' after another. At 48 ticks a note lasts 0.05 s, and at 4800 it lasts 5 s.
    ''' </summary>
    Private Shared Sub Write_Song(path As String, notes() As Integer, ticks As Integer)
        Dim Events As New MidiEventCollection(0, 480)
        Events.AddEvent(New TempoEvent(500000, 0), 0)
        Events.AddEvent(New ControlChangeEvent(0, 1, MidiController.MainVolume, 90), 0)
        For x = 0 To notes.Length - 1
            Events.AddEvent(New NoteOnEvent(x * ticks, 1, notes(x), 100, ticks), 0)
            Events.AddEvent(New NoteEvent((x + 1) * ticks, 1, MidiCommandCode.NoteOff, notes(x), 0), 0)
        Next
        Events.AddEvent(New MetaEvent(MetaEventType.EndTrack, 0, notes.Length * ticks), 0)
        MidiFile.Export(path, Events)
    End Sub

    ''' <summary>
    ''' Pumps window messages until the player form disposes itself at the song's end. It gives up
    ''' after ten seconds, and the log assertions decide the outcome either way.
    ''' </summary>
    Private Shared Sub Wait_For_Close(form As Form)
        Dim Clock = Stopwatch.StartNew()
        While Not form.IsDisposed AndAlso Clock.ElapsedMilliseconds < 10000
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    <Fact>
    Public Sub A_MIDI_song_plays_its_notes_transposed_to_the_named_device_and_Stop_silences_it()
        Dim H As New Harness()
        ' After the run the test reads midi.log, where each line names the device from this list
        ' that got the message.
        Environment.SetEnvironmentVariable("QUABETRO_MIDI_DEVICES", "Piano USB;Organ USB")
        Environment.SetEnvironmentVariable("QUABETRO_MIDI_LOG", Path.Combine(H.Folder, "midi.log"))
        ' Holy God goes to the organ with transposition 2 and Ave to the piano with -1. Long is
        ' five 5-second notes, long enough to still be playing when stopped.
        Drive("OP,0,50,1,Allen,Organ USB,0,0,0,1,1,1,2,Piano USB,35", "Entrance,Holy God,Holy_God.mid,2,200,O", "Offertory,Ave,Ave.mid,-1,100,P", "Communion,Long,Long.mid,0,100,O")
        File.WriteAllText("C:\C2C\Organ_Data.txt", "")
        File.WriteAllLines("C:\C2C\Piano_Data.txt", {"0,1,2,3,4,5,6,7"})
        Write_Song("C:\C2C\Work\Holy_God.mid", {60, 64}, 48)
        Write_Song("C:\C2C\Work\Ave.mid", {67}, 48)
        Write_Song("C:\C2C\Work\Long.mid", {60, 62, 64, 65, 67}, 4800)
        H.Run(Sub()
                  Dim Screen = Open_Screen(H)
                  Screen.Button1.PerformClick()
                  Wait_For_Close(MyProject.Forms.Runtime_Play_Midi_Out)
                  Screen.CheckBox2.Checked = False
                  Screen.Button2.PerformClick()
                  Wait_For_Close(MyProject.Forms.Runtime_Play_Midi_Out)
                  ' Long's first note lasts 5 s, so the player is still open when Stop is clicked.
                  Screen.Button3.PerformClick()
                  Dim Player = MyProject.Forms.Runtime_Play_Midi_Out
                  Assert.Equal("Long", Player.Label1.Text)
                  ' Stop disposes the player at once, and the log closes that device with a reset.
                  Player.Button2.PerformClick()
                  Assert.True(Player.IsDisposed)
              End Sub)
        Environment.SetEnvironmentVariable("QUABETRO_MIDI_DEVICES", Nothing)
        Dim Log = File.ReadAllLines(Path.Combine(H.Folder, "midi.log"))
        ' Main volume 90 (B0 07 5A) comes from Write_Song. The organ notes 3E and 42 are 60 and 64
        ' raised 2, and the piano note 42 is 67 lowered 1. Long sends only its first note, 3C,
        ' before the reset. Piano lines C0 to C7 carry patches 0 to 7 from Piano_Data.txt.
        Assert.Equal({"Organ USB: B0 07 5A", "Organ USB: 90 3E 32", "Organ USB: 80 3E 00", "Organ USB: 90 42 32", "Organ USB: 80 42 00", "Organ USB: reset",
                      "Piano USB: C0 00 00", "Piano USB: C1 01 00", "Piano USB: C2 02 00", "Piano USB: C3 03 00", "Piano USB: C4 04 00", "Piano USB: C5 05 00", "Piano USB: C6 06 00", "Piano USB: C7 07 00",
                      "Piano USB: B0 07 5A", "Piano USB: 90 42 64", "Piano USB: 80 42 00", "Piano USB: reset",
                      "Organ USB: B0 07 5A", "Organ USB: 90 3C 32", "Organ USB: reset"}, Log)
    End Sub

End Class
