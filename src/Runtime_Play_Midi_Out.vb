Imports System.Threading
Imports NAudio.Midi

''' <summary>
''' Plays the selected .mid song from the drive's Work folder to the organ's or the piano's MIDI
''' output, with the song's transposition, speed and, for the organ, volume adjustment.
''' </summary>
Public Class Runtime_Play_Midi_Out

    ' midiOutGetNumDevs, midiOutGetDevCaps and midiOutShortMsg are Add_A_Setting's declarations.
    Declare Function midiOutOpen Lib "winmm.dll" (ByRef hMidiOut As Integer, ByVal uDeviceID As Integer, ByVal dwCallback As IntPtr, ByVal dwInstance As IntPtr, ByVal dwFlags As Integer) As Integer
    Declare Function midiOutReset Lib "winmm.dll" (ByVal hMidiOut As Integer) As Integer
    Declare Function midiOutClose Lib "winmm.dll" (ByVal hMidiOut As Integer) As Integer

    Dim Songname As String
    Dim Filename As String
    Dim hMidiOut As Integer
    ''' <summary>
    ''' The messages to send and when, in milliseconds from the start, in time order.
    ''' </summary>
    Dim Messages As New List(Of Integer)
    Dim Times As New List(Of Double)
    Dim Player As Thread
    Dim Stopping As Boolean

    Private Sub Play_Midi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lpCaps As Add_A_Setting.MIDIOUTCAPS = Nothing
        Dim Interface_Name As String
        Dim Device As Integer = 0
        Dim NumDevs As Integer

        Songname = Runtime_Play_Selection.Selected_Song_Title
        Filename = Runtime_Play_Selection.Driveletter & "Work\" & Runtime_Play_Selection.Selected_Song_Filename
        Label1.Text = Songname

        ' A song marked P goes to the piano's interface, any other to the organ's; the first output
        ' serves when no name matches.
        If Runtime_Play_Selection.Selected_Song_Organ_Piano = "P" Then
            Interface_Name = Runtime_Play_Selection.Piano_USB_Interface
        Else
            Interface_Name = Runtime_Play_Selection.Organ_USB_Interface
        End If
        NumDevs = Add_A_Setting.midiOutGetNumDevs()
        If NumDevs = 0 Then
            MsgBox("MIDI player not connected")
            Me.Close()
            Exit Sub
        End If
        For uDeviceID = 0 To NumDevs - 1
            If Add_A_Setting.midiOutGetDevCaps(uDeviceID, lpCaps, Runtime.InteropServices.Marshal.SizeOf(lpCaps)) = 0 AndAlso lpCaps.szPname = Interface_Name Then
                Device = uDeviceID
                Exit For
            End If
        Next
        midiOutOpen(hMidiOut, Device, IntPtr.Zero, IntPtr.Zero, 0)

        Read_Song(New MidiFile(Filename, False))
        Player = New Thread(AddressOf Play)
        Player.IsBackground = True
        Player.Start()
    End Sub

    ''' <summary>
    ''' Takes the file's note, controller and program-change messages in time order. Notes move by
    ''' the transposition; an organ song's note-on velocities follow the organ volume adjustment; the
    ''' speed is a percentage of the written tempo. A piano song without Simple Piano first sets the
    ''' patches C0_Patch to C7_Patch on channels 0 to 7.
    ''' </summary>
    Private Sub Read_Song(Song As MidiFile)
        Dim Piano As Boolean = Runtime_Play_Selection.Selected_Song_Organ_Piano = "P"
        Dim Transpose As Integer = Runtime_Play_Selection.Selected_Song_Transpose
        Dim Speed As Integer = Runtime_Play_Selection.Selected_Song_Speed
        Dim Events As New List(Of MidiEvent)
        For Track = 0 To Song.Tracks - 1
            Events.AddRange(Song.Events(Track))
        Next
        Events = Events.OrderBy(Function(m) m.AbsoluteTime).ToList()

        If Piano And Not Runtime_Play_Selection.Simple_Piano Then
            Dim Patches = {Runtime_Play_Selection.C0_Patch, Runtime_Play_Selection.C1_Patch, Runtime_Play_Selection.C2_Patch, Runtime_Play_Selection.C3_Patch,
                           Runtime_Play_Selection.C4_Patch, Runtime_Play_Selection.C5_Patch, Runtime_Play_Selection.C6_Patch, Runtime_Play_Selection.C7_Patch}
            For Channel = 0 To 7
                Messages.Add(MidiCommandCode.PatchChange Or Channel Or (Patches(Channel) << 8))
                Times.Add(0)
            Next
        End If

        Dim Tempo As Double = 500000
        Dim Last_Tick As Long = 0
        Dim Milliseconds As Double = 0
        For Each Item In Events
            Milliseconds += (Item.AbsoluteTime - Last_Tick) * Tempo / Song.DeltaTicksPerQuarterNote / 1000 * 100 / Speed
            Last_Tick = Item.AbsoluteTime
            If TypeOf Item Is TempoEvent Then
                Tempo = CType(Item, TempoEvent).MicrosecondsPerQuarterNote
            ElseIf Item.CommandCode = MidiCommandCode.NoteOn Or Item.CommandCode = MidiCommandCode.NoteOff Then
                Dim Note = CType(Item, NoteEvent)
                Dim Velocity As Integer = Note.Velocity
                If Not Piano And Item.CommandCode = MidiCommandCode.NoteOn Then Velocity = Math.Min(127, Velocity * Runtime_Play_Selection.Organ_Volume_Adjustment \ 100)
                Messages.Add(Item.CommandCode Or (Item.Channel - 1) Or (Math.Max(0, Math.Min(127, Note.NoteNumber + Transpose)) << 8) Or (Velocity << 16))
                Times.Add(Milliseconds)
            ElseIf Item.CommandCode = MidiCommandCode.ControlChange Or Item.CommandCode = MidiCommandCode.PatchChange Then
                Messages.Add(Item.GetAsShortMessage())
                Times.Add(Milliseconds)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends each message at its time; at the end of the song the form stops itself.
    ''' </summary>
    Private Sub Play()
        Dim Clock = Stopwatch.StartNew()
        For x = 0 To Messages.Count - 1
            While Not Stopping AndAlso Clock.Elapsed.TotalMilliseconds < Times(x)
                Thread.Sleep(1)
            End While
            If Stopping Then Exit Sub
            Add_A_Setting.midiOutShortMsg(hMidiOut, Messages(x))
        Next
        BeginInvoke(New MethodInvoker(AddressOf Stop_Play))
    End Sub

    ''' <summary>
    ''' Silences the output, closes it and closes the form.
    ''' </summary>
    Private Sub Stop_Play()
        If Stopping Then Exit Sub
        Stopping = True
        Player.Join()
        midiOutReset(hMidiOut)
        midiOutClose(hMidiOut)
        Me.Close()
    End Sub

    Private Sub Stop_Play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Stop_Play()
    End Sub

End Class
