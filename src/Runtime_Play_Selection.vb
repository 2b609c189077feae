Imports System.IO
Imports System.Diagnostics.Process
Imports System.Runtime.InteropServices
Imports AxWMPLib
Imports NAudio
Imports NAudio.Wave
Imports NAudio.CoreAudioApi


''' <summary>
''' This is the run-time screen for one service. It reads the settings, song list and instrument
''' tables from the thumb drive once at load. A button press copies that song's row into the public
''' Selected_Song fields, then shows the MIDI or MP3 player form.
''' </summary>
Class Runtime_Play_Selection

    ''' <summary>
    ''' The value is taken from Starting_Menu when this form is created, and file names are appended
    ''' to it directly. It must therefore end with a path separator, as in "E:\".
    ''' </summary>
    Public Driveletter As String = Starting_Menu.Driveletter
    ''' <summary>
    ''' Set to the full path of Selected_Liturgy_Info.txt just before the File.Exists test in Load,
    ''' then used only to open the reader. It never holds the contents of the file.
    ''' </summary>
    Dim Selected_Liturgy_Info As String
    ''' <summary>
    ''' Holds field 4 of the settings line exactly as read, with no Trim. Load compares it
    ''' case-sensitively with "Allen", "Rodgers", "Infinity", "Hauptwerk" and "Trillium". A value
    ''' such as " Allen" or "allen" matches no branch, so the organ volume spinner stays hidden and
    ''' both organ tables stay empty. It is Public, so code outside this form can read it.
    ''' </summary>
    Public Organ_Manufacturer As String
    ''' <summary>
    ''' Organ_Data, Infinity_Data and Piano_Data each hold a full path: Driveletter followed by a
    ''' fixed file name. Each is set in Load just before its StreamReader is opened.
    ''' </summary>
    Dim Organ_Data As String
    Dim Infinity_Data As String
    Dim Piano_Data As String
    ''' <summary>
    ''' This matches CheckBox1, which starts unchecked, until the box is changed.
    ''' </summary>
    Public Play_mp3_Only As Boolean

    ''' <summary>
    ''' Shown in Label5 exactly as read from the first line of the settings file.
    ''' </summary>
    Dim Parish_Name As String
    Dim Picture_Name As String
    ''' <summary>
    ''' Shown in Label4 exactly as read from the second line of the settings file.
    ''' </summary>
    Dim Selected_Liturgy As String
    Dim Selected_Liturgy_Playlist As String
    ''' <summary>
    ''' Read from the fourth line of the settings file. It sets how many song lines the loop reads
    ''' and which buttons are hidden. Every click handler also tests it before moving focus to the
    ''' next button, so it must match the number of song lines that follow it.
    ''' </summary>
    Public No_of_Songs As Integer
    ''' <summary>
    ''' Holds field 0 of the settings line, trimmed. Load goes by its letters: a first letter "O"
    ''' loads organ data, and a first or last letter "P" loads piano data. The exact codes "M", "O",
    ''' "OM", "OP", "P" and "PM" decide which controls appear. Any other code shows no spinner and
    ''' loads only the files its letters select.
    ''' </summary>
    Public Instrument As String
    Dim File_Name As String
    ''' <summary>
    ''' Starts as field 1 of the settings line. Once the transpose spinner has a value, ValueChanged
    ''' keeps this field equal to the spinner.
    ''' </summary>
    Dim Transpose As Integer

    ''' <summary>
    ''' Each array runs from 0 to 25. Index 0 is never filled, so song n sits at index n and matches
    ''' Button n.
    ''' </summary>
    Dim Song_List(25) As String
    ''' <summary>
    ''' The title is the second line of each button caption, and a press copies it into
    ''' Selected_Song_Title.
    ''' </summary>
    Dim Song_Title(25) As String
    ''' <summary>
    ''' File names are stored as written in the song line. The click handlers test only the last
    ''' three characters, so a folder part in front of the name passes through unchanged.
    ''' </summary>
    Dim Song_Filename(25) As String
    ''' <summary>
    ''' Song_Transpose and Song_Speed are Integer arrays, so their text fields are converted as they
    ''' are stored. A decimal such as "1.5" is rounded by the conversion rather than rejected.
    ''' </summary>
    Dim Song_Transpose(25) As Integer
    Dim Song_Speed(25) As Integer
    ''' <summary>
    ''' Copied word for word into Selected_Song_Organ_Piano. Nothing in this form reads its value.
    ''' </summary>
    Dim Song_Organ_Piano(25) As String

    ''' <summary>
    ''' The five Selected_Song fields describe only the button pressed last. Each press overwrites
    ''' all five before a player form is shown. They are Public, so code outside this form can read
    ''' them.
    ''' </summary>
    Public Selected_Song_Title As String
    Public Selected_Song_Filename As String
    ''' <summary>
    ''' Holds the song's own offset plus the spinner value at the moment of the press. Moving the
    ''' spinner afterwards changes nothing here until the next press.
    ''' </summary>
    Public Selected_Song_Transpose As Integer
    Public Selected_Song_Speed As Integer
    Public Selected_Song_Organ_Piano As String

    ''' <summary>
    ''' The default of 100 matches the designer's starting value. It is replaced by field 2 of the
    ''' settings line at load.
    ''' </summary>
    Public Organ_Volume_Adjustment As Integer = 100
    ''' <summary>
    ''' Rows start at 1. Columns 1 to 6 are filled for Allen and Hauptwerk lines.
    ''' </summary>
    Public Organ_Stop_Config(5000, 7) As Integer
    ''' <summary>
    ''' Row n holds line n of Organ_Data.txt, with field k-1 in column k. More than 30 lines throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Rodgers_Piston_Config(30, 58) As Integer
    ''' <summary>
    ''' Indices run from 0 to 23. Load fills it from index 1, and only for Infinity organs. For
    ''' every other maker each entry stays at zero.
    ''' </summary>
    Public Infinity_Coupler(23) As Integer
    Public Piano_Stop_Config(31, 13) As Integer

    ''' <summary>
    ''' Set from X once the organ file has been read. It counts the rows filled in Organ_Stop_Config
    ''' or Rodgers_Piston_Config, whichever table the manufacturer selects. The filled rows run from
    ''' 1 to Organ_Data_Lines.
    ''' </summary>
    Public Organ_Data_Lines As Integer
    Public Piano_Data_Lines As Integer
    ''' <summary>
    ''' Swell, Great and Pedal are Strings even though they carry numbers. They receive fields 9 to
    ''' 11, each minus one, as text.
    ''' </summary>
    Public Swell As String
    Public Great As String
    Public Pedal As String
    ''' <summary>
    ''' Starts True to match CheckBox2's designer state. Only CheckBox2_CheckedChanged changes it.
    ''' </summary>
    Public Simple_Piano As Boolean = True

    ''' <summary>
    ''' These are fields 0 to 7 of the first line of Piano_Data.txt.
    ''' </summary>
    Public C0_Patch As Integer
    ''' <summary>
    ''' C1_Patch to C7_Patch follow C0_Patch in order, each taken from the next field of the same
    ''' line.
    ''' </summary>
    Public C1_Patch As Integer
    Public C2_Patch As Integer
    Public C3_Patch As Integer
    Public C4_Patch As Integer
    Public C5_Patch As Integer
    Public C6_Patch As Integer
    Public C7_Patch As Integer

    ''' <summary>
    ''' Organ_Number and Organ_USB_Interface come from fields 3 and 5 of the settings line. This
    ''' form only stores them.
    ''' </summary>
    Public Organ_Number As Integer
    Public Organ_USB_Interface As String
    ''' <summary>
    ''' The three crescendo values are fields 6, 7 and 8 of the settings line, converted to Integer
    ''' as they are assigned.
    ''' </summary>
    Public Crescendo_NPRN_1 As Integer
    Public Crescendo_NPRN_2_On As Integer
    Public Crescendo_NPRN_2_Off As Integer
    ''' <summary>
    ''' Piano_Number and Piano_USB_Interface are fields 12 and 13. They are read for every
    ''' instrument code, even when no piano file is loaded.
    ''' </summary>
    Public Piano_Number As Integer
    Public Piano_USB_Interface As String

    ''' <summary>
    ''' X is a form-level counter shared by the song loops and the organ loops. Each loop must set
    ''' it before use.
    ''' </summary>
    Dim X As Integer
    ''' <summary>
    ''' Binds SetThreadExecutionState from kernel32 under exactly that name. The flags go in and the
    ''' previous state comes back as the same enum, so the Integer values below must match the
    ''' Windows constants bit for bit.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("kernel32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)>
    Private Shared Function SetThreadExecutionState(ByVal esflags As EXECUTION_STATE) As EXECUTION_STATE
    End Function

    ''' <summary>
    ''' ES_CONTINUOUS together with the two REQUIRED flags keeps the screen on and the computer from
    ''' sleeping during a service.
    ''' </summary>
    Private Enum EXECUTION_STATE As Integer
        ''' <summary>
        ''' While this flag is in force, Windows does not put the system to sleep.
        ''' </summary>
        ES_SYSTEM_REQUIRED = &H1
        ''' <summary>
        ''' While this flag is in force, Windows keeps the display on.
        ''' </summary>
        ES_DISPLAY_REQUIRED = &H2
        ''' <summary>
        ''' This hex literal sets the top bit of a 32-bit Integer, so in VB its value is
        ''' -2147483648. Or-ing it with the two lower flags gives the combined bit pattern that
        ''' Windows expects.
        ''' </summary>
        ES_CONTINUOUS = &H80000000
    End Enum

    ''' <summary>
    ''' Runs once, before the form first appears. The order matters: the settings file sets
    ''' Instrument and Organ_Manufacturer, and those two values decide which of Organ_Data.txt,
    ''' Infinity_Data.txt and Piano_Data.txt are opened afterwards. An exception in any step ends
    ''' Load at that point. Later controls and tables then keep their designer values and field
    ''' defaults.
    ''' </summary>
    Private Sub Play_Selection_Load(ByVal sender As Object,
                                    ByVal e As EventArgs) Handles MyBase.Load

        ' Holder_Organ_Data takes each raw line of the organ file, Info_Data the first line of the
        ' Infinity file, Piano_Data_Line the first line of the piano file, and PC_Volume field 14
        ' of the settings line.
        Dim Holder_Organ_Data,
            Info_Data, Piano_Data_Line, PC_Volume As String
        ' The declared size is only a starting array. Each Split call below replaces it with a new
        ' array sized to the line just split.
        Dim Info_Data_Items(14) As String
        Dim Song_Data As String

        Dim My_Version As String = My.Application.Info.Version.ToString()
        Label1.Text = "Ver. " & Strings.Left(My_Version, Len(My_Version) - 2)

        ' Sleep is blocked before any file is read, so the screen stays on even if a later step
        ' fails.
        No_Sleep()

        ' Uses the same Driveletter prefix as every data file, so the separator rule on
        ' Driveletter applies to the picture too.
        PictureBox1.ImageLocation = Driveletter & "Picture.jpg"

        ' The file layout is: parish name, service name, a line of 15 settings, the song count,
        ' then one line per song.
        Selected_Liturgy_Info = Driveletter & "Selected_Liturgy_Info.txt"
        ' The song list and the buttons all depend on this file. The organ and piano steps after
        ' this If run only when the file was found and its checks passed.
        If File.Exists(Selected_Liturgy_Info) Then
            ' The reader is not in a Using block, so each normal way out of this branch closes it
            ' by hand: the early exit for a wrong field count, and the Close after the button
            ' loops.
            Dim Reader As New StreamReader(Selected_Liturgy_Info)
            Selected_Liturgy_Info = Driveletter & "Selected_Liturgy_Info.txt"
            ' ReadLine returns the line without its line break, so the labels show the text
            ' exactly as stored.
            Parish_Name = Reader.ReadLine
            Label5.Text = Parish_Name
            Selected_Liturgy = Reader.ReadLine
            Label4.Text = Selected_Liturgy
            ' Song_Data holds the settings line first and is reused later for each song line.
            Song_Data = Reader.ReadLine

            ' The third line must split into exactly 15 comma-separated fields, indices 0 to 14.
            ' Any other count closes the form before it is shown.
            Info_Data_Items = Split(Song_Data, ",")

            ' Check if info file records older than 15
            If Info_Data_Items.GetUpperBound(0) <> 14 Then
                MsgBox("Thumb drive data file is in old format.")
                Reader.Close()
                Me.Close()
                Exit Sub
            End If

            ' The numeric fields are converted by late binding. A non-numeric entry throws
            ' InvalidCastException and stops the load.
            Instrument = Info_Data_Items(0)
            ' Trim removes spaces around the code, so " OP " still matches "OP". No other field is
            ' trimmed.
            Instrument = Instrument.Trim
            ' Assigning a String item to an Integer field converts it at run time. "-2" becomes
            ' -2, and "2.5" is rounded instead of being rejected.
            Transpose = Info_Data_Items(1)
            ' Replaces the default of 100 with the file value before either volume spinner block
            ' reads it.
            Organ_Volume_Adjustment = Info_Data_Items(2)
            Organ_Number = Info_Data_Items(3)
            ' Stored untrimmed, so the comparisons below need the exact maker name with no spaces
            ' around it.
            Organ_Manufacturer = Info_Data_Items(4)
            Organ_USB_Interface = Info_Data_Items(5)
            Crescendo_NPRN_1 = Info_Data_Items(6)
            Crescendo_NPRN_2_On = Info_Data_Items(7)
            Crescendo_NPRN_2_Off = Info_Data_Items(8)
            ' Swell, Great and Pedal are kept as text one less than the file value: a field of 3
            ' is stored as "2".
            Swell = Info_Data_Items(9) - 1
            ' Great and Pedal follow the same rule as Swell: a field of 1 is stored as "0", and a
            ' field of 10 as "9".
            Great = Info_Data_Items(10) - 1
            Pedal = Info_Data_Items(11) - 1
            ' Piano_Number is converted to Integer here even when Instrument names no piano, so
            ' field 12 must be numeric for every code.
            Piano_Number = Info_Data_Items(12)
            Piano_USB_Interface = Info_Data_Items(13)
            ' Field 14 is kept as text and shown in PC_Vol, where it can be edited before a song
            ' is pressed. Set_Volume parses whatever the box holds at the moment of each MP3
            ' press.
            PC_Volume = Info_Data_Items(14)
            PC_Vol.Text = PC_Volume

            ' "M" hides both check boxes. The spinners and their labels stay hidden, as set in the
            ' designer.
            If Instrument = "M" Then
                CheckBox1.Visible = False
                CheckBox2.Visible = False
            End If

            ' "OP" gets the organ volume control for the listed makers and also shows the Simple
            ' Piano box. Plain "O" and "OM" hide that box below.
            If Instrument = "OP" Then

                ' Add volume adjust option

                If Organ_Manufacturer = "Allen" Or Organ_Manufacturer = "Rodgers" Or Organ_Manufacturer = "Infinity" Then
                    ' Label7 is the caption for the organ volume spinner. In every branch the two
                    ' are shown together and hidden together.
                    Label7.Visible = True
                    Organ_Volume_Up_Down.Visible = True
                    ' The range is changed before Value is set, because the designer allows only
                    ' 60 to 120. A stored adjustment of 130 set first would throw
                    ' ArgumentOutOfRangeException. The value from the file must still fall within
                    ' 0 to 140.
                    Organ_Volume_Up_Down.Maximum = 140
                    Organ_Volume_Up_Down.Minimum = 0
                    Organ_Volume_Up_Down.Increment = 10
                    ' The Integer adjustment widens to Decimal without loss. If it differs from
                    ' the spinner's current value, the assignment raises ValueChanged, which
                    ' stores the same number back into Organ_Volume_Adjustment.
                    Organ_Volume_Up_Down.Value = Organ_Volume_Adjustment
                Else
                    ' Any other maker, Hauptwerk and Trillium included, gets no organ volume
                    ' control. Organ_Volume_Adjustment then keeps field 2 of the settings line
                    ' unchanged.
                    Label7.Visible = False
                    Organ_Volume_Up_Down.Visible = False
                End If

                ' CheckBox2, the Simple Piano box, appears for "OP", "P" and "PM", the codes that
                ' also load Piano_Data.txt.
                CheckBox2.Visible = True
                Label8.Visible = True
                Transpose_Up_Down.Visible = True
                ' The new range of -4 to 2 replaces the designer's -6 to 4, step 5, and it must be
                ' in place before Value is assigned. A stored transpose of 3 throws here. Setting
                ' Value also raises ValueChanged, which writes the same number back into
                ' Transpose.
                Transpose_Up_Down.Maximum = 2
                Transpose_Up_Down.Minimum = -4
                Transpose_Up_Down.Increment = 1
                Transpose_Up_Down.Value = Transpose

            End If

            ' Piano codes get the transpose control only. The organ volume control stays hidden.
            If (Instrument = "P" Or Instrument = "PM") Then
                ' Same transpose setup as the "OP" block, with Maximum and Minimum set before
                ' Value in the same order.
                CheckBox2.Visible = True
                Label8.Visible = True
                Transpose_Up_Down.Visible = True
                Transpose_Up_Down.Maximum = 2
                Transpose_Up_Down.Minimum = -4
                Transpose_Up_Down.Increment = 1
                Transpose_Up_Down.Value = Transpose
            End If

            ' The plain organ codes get the same volume and transpose setup as "OP", but CheckBox2
            ' stays hidden.
            If (Instrument = "O" Or Instrument = "OM") Then

                ' Add volume adjust option

                If Organ_Manufacturer = "Allen" Or Organ_Manufacturer = "Rodgers" Or Organ_Manufacturer = "Infinity" Then
                    Label7.Visible = True
                    Organ_Volume_Up_Down.Visible = True
                    Organ_Volume_Up_Down.Maximum = 140
                    Organ_Volume_Up_Down.Minimum = 0
                    Organ_Volume_Up_Down.Increment = 10
                    Organ_Volume_Up_Down.Value = Organ_Volume_Adjustment
                Else
                    Label7.Visible = False
                    Organ_Volume_Up_Down.Visible = False
                End If

                ' Hiding the box raises no CheckedChanged, so Simple_Piano keeps the True it
                ' starts with.
                CheckBox2.Visible = False
                ' The transpose label and spinner are shown for every organ code, even when the
                ' maker leaves the volume spinner hidden.
                Label8.Visible = True
                Transpose_Up_Down.Visible = True
                Transpose_Up_Down.Maximum = 2
                Transpose_Up_Down.Minimum = -4
                Transpose_Up_Down.Increment = 1
                ' A stored value from -4 to 2 becomes the spinner's starting point. ValueChanged
                ' then copies it back into Transpose.
                Transpose_Up_Down.Value = Transpose
            End If

            ' A count of 0 leaves every button hidden. A count above 25 throws at Song_List(26). A
            ' file with fewer song lines than the count fails on the missing fields.
            No_of_Songs = Reader.ReadLine

            ' After this loop the class-level X holds No_of_Songs + 1. The hiding loop below sets
            ' X again for itself, and the organ step resets it to zero.
            For X = 1 To No_of_Songs

                ' Each song line needs six fields: button label, title, file name, transpose
                ' offset, speed, and organ or piano. A blank line splits into one field and throws
                ' at index 1.
                Song_Data = Reader.ReadLine
                ' Commas are the only separator. A title that contains a comma pushes every later
                ' field one place to the right. A line with more than six fields keeps the first
                ' six and ignores the rest.
                Info_Data_Items = Split(Song_Data, ",")
                Song_List(X) = Info_Data_Items(0)
                Song_Title(X) = Info_Data_Items(1)
                Song_Filename(X) = Info_Data_Items(2)
                ' The offset is converted to Integer at run time. Text that is not a number throws
                ' InvalidCastException and ends Load with only some buttons captioned.
                Song_Transpose(X) = Info_Data_Items(3)
                ' Speed is stored as an Integer. This form copies it into Selected_Song_Speed but
                ' never uses it itself.
                Song_Speed(X) = Info_Data_Items(4)
                Song_Organ_Piano(X) = Info_Data_Items(5)

                ' The button caption is two lines, the label first and the title second.
                If X = 1 Then Button1.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 2 Then Button2.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 3 Then Button3.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 4 Then Button4.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 5 Then Button5.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 6 Then Button6.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 7 Then Button7.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 8 Then Button8.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 9 Then Button9.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 10 Then Button10.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 11 Then Button11.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 12 Then Button12.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 13 Then Button13.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 14 Then Button14.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 15 Then Button15.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 16 Then Button16.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 17 Then Button17.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 18 Then Button18.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 19 Then Button19.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 20 Then Button20.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 21 Then Button21.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 22 Then Button22.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 23 Then Button23.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 24 Then Button24.Text = Song_List(X) & vbCrLf & Song_Title(X)
                If X = 25 Then Button25.Text = Song_List(X) & vbCrLf & Song_Title(X)

            Next X

            ' Set unused buttons to not visible.
            For X = No_of_Songs + 1 To 25

                ' With 20 songs, X runs from 21 to 25 and hides Button21 to Button25. With 25
                ' songs the range is empty and nothing is hidden. A hidden button keeps its Click
                ' handler but cannot be pressed on screen.
                If X = 1 Then Button1.Visible = False
                If X = 2 Then Button2.Visible = False
                If X = 3 Then Button3.Visible = False
                If X = 4 Then Button4.Visible = False
                If X = 5 Then Button5.Visible = False
                If X = 6 Then Button6.Visible = False
                If X = 7 Then Button7.Visible = False
                If X = 8 Then Button8.Visible = False
                If X = 9 Then Button9.Visible = False
                If X = 10 Then Button10.Visible = False
                If X = 11 Then Button11.Visible = False
                If X = 12 Then Button12.Visible = False
                If X = 13 Then Button13.Visible = False
                If X = 14 Then Button14.Visible = False
                If X = 15 Then Button15.Visible = False
                If X = 16 Then Button16.Visible = False
                If X = 17 Then Button17.Visible = False
                If X = 18 Then Button18.Visible = False
                If X = 19 Then Button19.Visible = False
                If X = 20 Then Button20.Visible = False
                If X = 21 Then Button21.Visible = False
                If X = 22 Then Button22.Visible = False
                If X = 23 Then Button23.Visible = False
                If X = 24 Then Button24.Visible = False
                If X = 25 Then Button25.Visible = False

            Next X

            ' The early exit for a wrong field count closes the reader too.
            Reader.Close()

        Else

            ' Without the info file, Load ends here. The form still opens showing all 25 buttons
            ' with their designer captions, and the organ and piano files are not read.
            MsgBox("Info file does not exist")
            ' Leaving here skips the organ and piano reads, so every organ and piano field keeps
            ' its declared default, such as 100 for the organ volume.
            Exit Sub

        End If

        ' Organ data is read for every code that starts with "O", such as "O", "OM" and "OP".
        ' Organ_Data.txt must exist, or the StreamReader constructor throws FileNotFoundException.
        If Strings.Left(Instrument, 1) = "O" Then
            ' X is the class-level counter that the song loop above left at 26 or higher, so it
            ' must go back to zero before it numbers the organ rows from 1.
            X = 0
            ' The path is built from Driveletter, as the settings path is.
            Organ_Data = Driveletter & "Organ_Data.txt"
            ' One reader serves all three manufacturer branches. Organ_Manufacturer holds a single
            ' value, so at most one branch reads lines from it.
            Dim Reader1 As New StreamReader(Organ_Data)
            ' Allen and Hauptwerk share the fixed six-column layout in Organ_Stop_Config. Rodgers,
            ' Infinity and Trillium use Rodgers_Piston_Config instead.
            If Organ_Manufacturer = "Allen" Or Organ_Manufacturer = "Hauptwerk" Then

                ' Every line, including a blank one, needs at least six fields, which go into
                ' columns 1 to 6 of rows 1, 2, 3 and so on. More than 5000 lines throws
                ' IndexOutOfRangeException.
                Do
                    ' Reading until ReadLine returns Nothing handles a file with or without a
                    ' final line break.
                    Holder_Organ_Data = Reader1.ReadLine
                    ' The empty Then branch steps over the end-of-file Nothing, and the Until test
                    ' on the same variable then ends the loop.
                    If Holder_Organ_Data Is Nothing Then
                    Else
                        ' X is raised before it is used, so the first line goes into row 1 and row
                        ' 0 stays unused.
                        X = X + 1
                        Info_Data_Items = Split(Holder_Organ_Data, ",")
                        ' Each field is converted to Integer as it is assigned. A non-numeric
                        ' field throws and ends Load partway through the table.
                        Organ_Stop_Config(X, 1) = Info_Data_Items(0)
                        Organ_Stop_Config(X, 2) = Info_Data_Items(1)
                        Organ_Stop_Config(X, 3) = Info_Data_Items(2)
                        Organ_Stop_Config(X, 4) = Info_Data_Items(3)
                        Organ_Stop_Config(X, 5) = Info_Data_Items(4)
                        Organ_Stop_Config(X, 6) = Info_Data_Items(5)
                    End If
                Loop Until Holder_Organ_Data Is Nothing
            End If

            ' For Rodgers and Infinity, field 3 of each line sets how many fields are copied:
            ' field 3 plus 4. A line whose field 3 is 5 copies fields 0 to 8 into columns 1 to 9
            ' of its row. Field 3 must stay at 54 or below for the copy to fit the 58 columns.
            If Organ_Manufacturer = "Rodgers" Or Organ_Manufacturer = "Infinity" Then

                Do
                    ' Ends at end of file the same way as the Allen loop.
                    Holder_Organ_Data = Reader1.ReadLine
                    If Holder_Organ_Data Is Nothing Then
                    Else
                        X = X + 1
                        ' A line such as "10,20,30,2,40,50" gives a bound of 2 + 4 = 6, so all six
                        ' fields are copied. If field 3 calls for more fields than the line holds,
                        ' the copy throws IndexOutOfRangeException at the first missing one.
                        Info_Data_Items = Split(Holder_Organ_Data, ",")
                        ' Adding "5" and 4 gives the number 9 under late binding, and Int32.Parse
                        ' reads it back as 9. The loop bound is worked out once, so every line
                        ' sets its own width.
                        For Piston_Number = 1 To Int32.Parse(Info_Data_Items(3) + 4)
                            ' Columns start at 1, so field k goes into column k + 1 and column 0
                            ' of every row stays zero.
                            Rodgers_Piston_Config(X, Piston_Number) = Info_Data_Items(Piston_Number - 1)
                        Next
                    End If
                Loop Until Holder_Organ_Data Is Nothing

            End If

            ' Trillium lines share Rodgers_Piston_Config but have a fixed width, so field 3
            ' carries no count here.
            If Organ_Manufacturer = "Trillium" Then

                Do
                    Holder_Organ_Data = Reader1.ReadLine
                    If Holder_Organ_Data Is Nothing Then
                    Else
                        ' X counts up from zero here as in the other branches, so these rows also
                        ' start at 1.
                        X = X + 1
                        Info_Data_Items = Split(Holder_Organ_Data, ",")
                        ' Trillium lines go into the same table as Rodgers, four fields per row in
                        ' columns 1 to 4.
                        For Piston_Number = 1 To 4
                            ' A line with fewer than four fields throws IndexOutOfRangeException.
                            ' Fields after the fourth are ignored.
                            Rodgers_Piston_Config(X, Piston_Number) = Info_Data_Items(Piston_Number - 1)
                        Next
                    End If
                Loop Until Holder_Organ_Data Is Nothing
            End If

            ' Organ_Data_Lines counts only lines actually read. A manufacturer matched by none of
            ' the three branches opens the file, reads nothing and leaves it at zero.
            Organ_Data_Lines = X
            ' The organ file is closed before Infinity_Data.txt is opened, so only one of the two
            ' is open at a time.
            Reader1.Close()

            ' Infinity is the only maker that reads a second file. It is read after
            ' Organ_Data.txt, so both tables are filled before the form is shown.
            If Organ_Manufacturer = "Infinity" Then
                ' Read in organ coupler data to allow translation of data as coupler pressed.
                Dim Y As Integer
                Infinity_Data = Driveletter & "Infinity_Data.txt"
                ' Opened without an existence check, like the organ file. A missing file throws
                ' FileNotFoundException at this point.
                Dim Reader2 As New StreamReader(Infinity_Data)

                Info_Data = Reader2.ReadLine
                ' An empty file returns Nothing, which skips the copy and leaves every coupler at
                ' zero. The reader is still closed below.
                If Info_Data IsNot Nothing Then
                    Info_Data_Items = Split(Info_Data, ",")
                    ' The first field of Infinity_Data.txt is a count n, and fields 0 to n go into
                    ' Infinity_Coupler(1) to (n + 1). A line "3,a,b,c" fills four entries, so n
                    ' must stay at 22 or below. Only the first line of the file is read.
                    For Y = 1 To Int32.Parse(Info_Data_Items(0) + 1)
                        ' Infinity_Coupler(1) gets the count itself, and the n values follow at
                        ' indices 2 to n + 1. For the line "2,7,9" the array holds 2, 7 and 9 at
                        ' indices 1 to 3.
                        Infinity_Coupler(Y) = Info_Data_Items(Y - 1)
                    Next
                End If
                Reader2.Close()

            End If

        End If

        ' Piano data is read when the code starts or ends with "P", such as "P", "PM" and "OP".
        ' Only the first line is used, and it needs eight fields for C0 to C7.
        If Strings.Left(Instrument, 1) = "P" Or Strings.Right(Instrument, 1) = "P" Then

            ' Runs after the organ block, so the code "OP" loads both organ and piano data in that
            ' order.
            Piano_Data = Driveletter & "Piano_Data.txt"
            ' Opened without an existence check, like the organ files.
            Dim Reader3 As New StreamReader(Piano_Data)
            ' Only the first line is read. Any lines after it are never read.
            Piano_Data_Line = Reader3.ReadLine
            Info_Data_Items = Split(Piano_Data_Line, ",")
            ' Each patch field is converted to Integer as it is assigned, so all eight fields must
            ' be numeric text.
            C0_Patch = Info_Data_Items(0)
            C1_Patch = Info_Data_Items(1)
            C2_Patch = Info_Data_Items(2)
            C3_Patch = Info_Data_Items(3)
            C4_Patch = Info_Data_Items(4)
            C5_Patch = Info_Data_Items(5)
            C6_Patch = Info_Data_Items(6)
            C7_Patch = Info_Data_Items(7)
            Reader3.Close()

        End If

    End Sub

    ''' <summary>
    ''' Copies song 1's row into the public Selected_Song fields, changes the name for MP3-only play
    ''' if that box is ticked, moves focus on, and then opens the player whose extension matches.
    ''' All five fields are written before either Show call runs.
    ''' </summary>
    Private Sub Button1_Click(sender As Object,
                              e As EventArgs) Handles Button1.Click

        ' Index 1 matches Button1, because row 0 of every Song array is never filled.
        Selected_Song_Title = Song_Title(1)
        Selected_Song_Filename = Song_Filename(1)
        ' The per-song offset from the file is added to the spinner's value, so a song at 2 with
        ' the spinner at -1 plays at 1. When Instrument is "M" the spinner is hidden and stays at
        ' 0, so the file value is used unchanged.
        Selected_Song_Transpose = Song_Transpose(1) + Transpose_Up_Down.Value
        ' Speed and the organ-or-piano marker are passed on exactly as they came from the song
        ' line.
        Selected_Song_Speed = Song_Speed(1)
        Selected_Song_Organ_Piano = Song_Organ_Piano(1)

        If Play_mp3_Only = True Then
            ' Dropping the last two characters and adding "p3" turns "Hymn12.mid" into
            ' "Hymn12.mp3", and leaves "Hymn12.mp3" unchanged. This works only for names with a
            ' three-letter extension that begins with "m".
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' Moving focus to the next button lets its GotFocus handler highlight the next hymn in the
        ' service. The test against No_of_Songs keeps focus from going to a button hidden at load.
        If No_of_Songs > 1 Then
            ' Select runs before the player opens, so Button2 is already highlighted when playback
            ' starts. In a one-song service the highlight stays on Button1, which took focus when
            ' it was clicked.
            Button2.Select()
        End If

        ' The extension test is case-sensitive. A name ending in "MID" or "Mp3" matches neither
        ' branch, so the press does nothing.
        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            ' Show is called through the form's default instance. A second press while the player
            ' is open calls Show on that same instance.
            Runtime_Play_Midi_Out.Show()
        End If
        ' Both tests run, but a name can end in only one of the two endings, so at most one player
        ' opens per press.
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            ' Only the MP3 path sets the Windows output volume. MIDI playback leaves it as it was.
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    ''' <summary>
    ''' Each song button repeats the Button1 steps for its own index. When copying one, the index
    ''' into the Song arrays, the No_of_Songs test and the next button must all use the same number.
    ''' </summary>
    Private Sub Button2_Click(sender As Object,
                              e As EventArgs) Handles Button2.Click

        ' Row 2 of the Song arrays backs Button2. This index must match the button's name.
        Selected_Song_Title = Song_Title(2)
        Selected_Song_Filename = Song_Filename(2)
        ' As with Button1, the spinner is read at the moment of the press: a song offset of -1
        ' with the spinner at 2 gives 1.
        Selected_Song_Transpose = Song_Transpose(2) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(2)
        Selected_Song_Organ_Piano = Song_Organ_Piano(2)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' Song 3 exists only when the count is above 2. In a two-song service, focus and the
        ' highlight stay on Button2.
        If No_of_Songs > 2 Then
            Button3.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object,
                              e As EventArgs) Handles Button3.Click

        ' Button3 reads row 3, the third song line in file order.
        Selected_Song_Title = Song_Title(3)
        Selected_Song_Filename = Song_Filename(3)
        Selected_Song_Transpose = Song_Transpose(3) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(3)
        Selected_Song_Organ_Piano = Song_Organ_Piano(3)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In a three-song service, 3 > 3 is False, so Button4, hidden at load, is never selected.
        If No_of_Songs > 3 Then
            Button4.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button4_Click(sender As Object,
                              e As EventArgs) Handles Button4.Click

        Selected_Song_Title = Song_Title(4)
        Selected_Song_Filename = Song_Filename(4)
        ' A song stored at 0 with the spinner at its minimum of -4 gives -4. With the spinner at 2
        ' it gives 2.
        Selected_Song_Transpose = Song_Transpose(4) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(4)
        Selected_Song_Organ_Piano = Song_Organ_Piano(4)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"

        End If

        ' The next button is always one above the test value: the test uses 4 here, and Button5
        ' comes next.
        If No_of_Songs > 4 Then
            Button5.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button5_Click(sender As Object,
                              e As EventArgs) Handles Button5.Click

        Selected_Song_Title = Song_Title(5)
        Selected_Song_Filename = Song_Filename(5)
        ' An offset of 3 in the song line with the spinner at -4 gives -1.
        Selected_Song_Transpose = Song_Transpose(5) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(5)
        Selected_Song_Organ_Piano = Song_Organ_Piano(5)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In an eight-song service this test passes, and Button6 takes focus and the Turquoise
        ' highlight.
        If No_of_Songs > 5 Then
            Button6.Select()
        End If

        ' .mid files go to Runtime_Play_Midi_Out without any change to the Windows volume.
        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button6_Click(sender As Object,
                              e As EventArgs) Handles Button6.Click

        ' Row 6 of every Song array backs Button6.
        Selected_Song_Title = Song_Title(6)
        Selected_Song_Filename = Song_Filename(6)
        Selected_Song_Transpose = Song_Transpose(6) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(6)
        Selected_Song_Organ_Piano = Song_Organ_Piano(6)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In a six-song service Button6 is the last visible button, so this test fails and the
        ' highlight stays on it.
        If No_of_Songs > 6 Then
            Button7.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            ' Set_Volume reads PC_Vol again on each press, so a volume typed in between songs
            ' applies from the next MP3.
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button7_Click(sender As Object,
                              e As EventArgs) Handles Button7.Click

        Selected_Song_Title = Song_Title(7)
        Selected_Song_Filename = Song_Filename(7)
        ' The file offset of song 7 and the spinner value are added once, here, at the moment of
        ' the press.
        Selected_Song_Transpose = Song_Transpose(7) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(7)
        Selected_Song_Organ_Piano = Song_Organ_Piano(7)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' Button8 is selected only when the service lists at least eight songs.
        If No_of_Songs > 7 Then
            Button8.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button8_Click(sender As Object,
                              e As EventArgs) Handles Button8.Click

        Selected_Song_Title = Song_Title(8)
        Selected_Song_Filename = Song_Filename(8)
        ' Row 8 supplies the offset, which is added to the spinner's current value.
        Selected_Song_Transpose = Song_Transpose(8) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(8)
        Selected_Song_Organ_Piano = Song_Organ_Piano(8)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In a service of exactly eight songs, Button8 is the last visible button and focus stays
        ' on it.
        If No_of_Songs > 8 Then
            Button9.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button9_Click(sender As Object,
                              e As EventArgs) Handles Button9.Click

        Selected_Song_Title = Song_Title(9)
        Selected_Song_Filename = Song_Filename(9)
        ' Song 9's offset is combined with the spinner in the same way as for the earlier buttons.
        Selected_Song_Transpose = Song_Transpose(9) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(9)
        Selected_Song_Organ_Piano = Song_Organ_Piano(9)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' The count must be at least 10 for Button10 to be visible and take the focus.
        If No_of_Songs > 9 Then
            Button10.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button10_Click(sender As Object,
                               e As EventArgs) Handles Button10.Click

        Selected_Song_Title = Song_Title(10)
        Selected_Song_Filename = Song_Filename(10)
        ' Song 10 reads row 10. The two-digit index still follows the same rule that row n backs
        ' Button n.
        Selected_Song_Transpose = Song_Transpose(10) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(10)
        Selected_Song_Organ_Piano = Song_Organ_Piano(10)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In a ten-song service this test fails, so the highlight stays on Button10 after the last
        ' song.
        If No_of_Songs > 10 Then
            Button11.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button11_Click(sender As Object,
                               e As EventArgs) Handles Button11.Click

        Selected_Song_Title = Song_Title(11)
        Selected_Song_Filename = Song_Filename(11)
        ' Row 11 supplies the offset for Button11.
        Selected_Song_Transpose = Song_Transpose(11) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(11)
        Selected_Song_Organ_Piano = Song_Organ_Piano(11)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' With twelve or more songs, focus moves on to Button12 after this press.
        If No_of_Songs > 11 Then
            Button12.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button12_Click(sender As Object,
                               e As EventArgs) Handles Button12.Click

        Selected_Song_Title = Song_Title(12)
        Selected_Song_Filename = Song_Filename(12)
        ' Row 12 supplies the offset for Button12.
        Selected_Song_Transpose = Song_Transpose(12) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(12)
        Selected_Song_Organ_Piano = Song_Organ_Piano(12)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' Button13 becomes the highlighted button only when the count is 13 or more.
        If No_of_Songs > 12 Then
            Button13.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button13_Click(sender As Object,
                               e As EventArgs) Handles Button13.Click

        Selected_Song_Title = Song_Title(13)
        Selected_Song_Filename = Song_Filename(13)
        ' Row 13 supplies the offset for Button13.
        Selected_Song_Transpose = Song_Transpose(13) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(13)
        Selected_Song_Organ_Piano = Song_Organ_Piano(13)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In a thirteen-song service this test fails and focus stays on Button13.
        If No_of_Songs > 13 Then
            Button14.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button14_Click(sender As Object,
                               e As EventArgs) Handles Button14.Click

        Selected_Song_Title = Song_Title(14)
        Selected_Song_Filename = Song_Filename(14)
        ' Row 14 supplies the offset for Button14.
        Selected_Song_Transpose = Song_Transpose(14) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(14)
        Selected_Song_Organ_Piano = Song_Organ_Piano(14)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' Button15 is selected only in a service of fifteen or more songs.
        If No_of_Songs > 14 Then
            Button15.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button15_Click(sender As Object,
                               e As EventArgs) Handles Button15.Click

        Selected_Song_Title = Song_Title(15)
        Selected_Song_Filename = Song_Filename(15)
        ' Row 15 supplies the offset for Button15.
        Selected_Song_Transpose = Song_Transpose(15) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(15)
        Selected_Song_Organ_Piano = Song_Organ_Piano(15)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In a fifteen-song service the highlight stays on Button15 after this press.
        If No_of_Songs > 15 Then
            Button16.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button16_Click(sender As Object,
                               e As EventArgs) Handles Button16.Click

        Selected_Song_Title = Song_Title(16)
        Selected_Song_Filename = Song_Filename(16)
        ' Row 16 supplies the offset for Button16.
        Selected_Song_Transpose = Song_Transpose(16) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(16)
        Selected_Song_Organ_Piano = Song_Organ_Piano(16)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' Button17 takes focus when seventeen or more songs are listed.
        If No_of_Songs > 16 Then
            Button17.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button17_Click(sender As Object,
                               e As EventArgs) Handles Button17.Click

        Selected_Song_Title = Song_Title(17)
        Selected_Song_Filename = Song_Filename(17)
        ' Row 17 supplies the offset for Button17.
        Selected_Song_Transpose = Song_Transpose(17) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(17)
        Selected_Song_Organ_Piano = Song_Organ_Piano(17)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In a seventeen-song service this test fails and Button17 keeps the highlight.
        If No_of_Songs > 17 Then
            Button18.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button18_Click(sender As Object,
                               e As EventArgs) Handles Button18.Click

        Selected_Song_Title = Song_Title(18)
        Selected_Song_Filename = Song_Filename(18)
        ' Row 18 supplies the offset for Button18.
        Selected_Song_Transpose = Song_Transpose(18) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(18)
        Selected_Song_Organ_Piano = Song_Organ_Piano(18)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' Button19 is selected when the count is at least 19.
        If No_of_Songs > 18 Then
            Button19.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button19_Click(sender As Object,
                               e As EventArgs) Handles Button19.Click

        Selected_Song_Title = Song_Title(19)
        Selected_Song_Filename = Song_Filename(19)
        ' Row 19 supplies the offset for Button19.
        Selected_Song_Transpose = Song_Transpose(19) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(19)
        Selected_Song_Organ_Piano = Song_Organ_Piano(19)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In a nineteen-song service focus stays on Button19.
        If No_of_Songs > 19 Then
            Button20.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button20_Click(sender As Object,
                               e As EventArgs) Handles Button20.Click

        Selected_Song_Title = Song_Title(20)
        Selected_Song_Filename = Song_Filename(20)
        ' Row 20 supplies the offset for Button20.
        Selected_Song_Transpose = Song_Transpose(20) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(20)
        Selected_Song_Organ_Piano = Song_Organ_Piano(20)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' Button21 takes focus only when twenty-one or more songs are listed.
        If No_of_Songs > 20 Then
            Button21.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button21_Click(sender As Object,
                               e As EventArgs) Handles Button21.Click

        Selected_Song_Title = Song_Title(21)
        Selected_Song_Filename = Song_Filename(21)
        ' Row 21 supplies the offset for Button21.
        Selected_Song_Transpose = Song_Transpose(21) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(21)
        Selected_Song_Organ_Piano = Song_Organ_Piano(21)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In a twenty-one-song service this test fails and Button21 keeps the highlight.
        If No_of_Songs > 21 Then
            Button22.Select()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button22_Click(sender As Object,
                               e As EventArgs) Handles Button22.Click

        Selected_Song_Title = Song_Title(22)
        Selected_Song_Filename = Song_Filename(22)
        ' Row 22 supplies the offset for Button22.
        Selected_Song_Transpose = Song_Transpose(22) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(22)
        Selected_Song_Organ_Piano = Song_Organ_Piano(22)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' Button23 is selected when twenty-three or more songs are listed.
        If No_of_Songs > 22 Then
            Button23.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button23_Click(sender As Object,
                               e As EventArgs) Handles Button23.Click

        Selected_Song_Title = Song_Title(23)
        Selected_Song_Filename = Song_Filename(23)
        ' Row 23 supplies the offset for Button23.
        Selected_Song_Transpose = Song_Transpose(23) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(23)
        Selected_Song_Organ_Piano = Song_Organ_Piano(23)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' In a twenty-three-song service focus stays on Button23.
        If No_of_Songs > 23 Then
            Button24.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    Private Sub Button24_Click(sender As Object,
                               e As EventArgs) Handles Button24.Click

        Selected_Song_Title = Song_Title(24)
        Selected_Song_Filename = Song_Filename(24)
        ' Row 24 supplies the offset for Button24.
        Selected_Song_Transpose = Song_Transpose(24) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(24)
        Selected_Song_Organ_Piano = Song_Organ_Piano(24)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' Only a full service of 25 songs passes this test and moves focus to Button25, the last
        ' button.
        If No_of_Songs > 24 Then
            Button25.Select()
        End If

        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    ''' <summary>
    ''' The last button has no next button, so focus stays where it is.
    ''' </summary>
    Private Sub Button25_Click(sender As Object,
                               e As EventArgs) Handles Button25.Click

        Selected_Song_Title = Song_Title(25)
        Selected_Song_Filename = Song_Filename(25)
        ' Row 25 is the highest index the Song arrays hold, since each is declared with an upper
        ' bound of 25.
        Selected_Song_Transpose = Song_Transpose(25) + Transpose_Up_Down.Value
        Selected_Song_Speed = Song_Speed(25)
        Selected_Song_Organ_Piano = Song_Organ_Piano(25)

        If Play_mp3_Only = True Then
            Selected_Song_Filename = Strings.Left(Selected_Song_Filename, (Len(Selected_Song_Filename) - 2)) + "p3"
        End If

        ' With no next button to select, the player opens while focus stays on Button25.
        If Strings.Right(Selected_Song_Filename, 3) = "mid" Then
            Runtime_Play_Midi_Out.Show()
        End If
        If Strings.Right(Selected_Song_Filename, 3) = "mp3" Then
            Set_Volume()
            Runtime_Play_MP3.Show()
        End If

    End Sub

    ''' <summary>
    ''' Each GotFocus handler sets all 25 buttons, so exactly one button is highlighted, hidden ones
    ''' included.
    ''' </summary>
    Private Sub Button1_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button1.GotFocus
        ' No click handler ever selects Button1, so it gains focus only from a click, keyboard
        ' navigation or the form's starting focus.
        Button1.BackColor = Color.Turquoise

        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub

    Private Sub Button2_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button2.GotFocus
        ' Button2 gains focus from Button1_Click whenever the service has more than one song.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.Turquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button3_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button3.GotFocus
        ' Pressing Button2 in a service of three or more songs brings focus here and clears
        ' Button2's highlight.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.Turquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button4_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button4.GotFocus
        ' Clicking Button3 first highlights Button3, then its click handler selects Button4, and
        ' this handler moves the highlight on.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.Turquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button5_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button5.GotFocus
        ' Reached after Button4 is pressed in a service of five or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.Turquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button6_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button6.GotFocus
        ' Reached after Button5 is pressed in a service of six or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.Turquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button7_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button7.GotFocus
        ' Reached after Button6 is pressed in a service of seven or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.Turquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button8_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button8.GotFocus
        ' Reached after Button7 is pressed in a service of eight or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.Turquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button9_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button9.GotFocus
        ' Reached after Button8 is pressed in a service of nine or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.Turquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button10_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button10.GotFocus
        ' Reached after Button9 is pressed in a service of ten or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.Turquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button11_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button11.GotFocus
        ' Reached after Button10 is pressed in a service of eleven or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.Turquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button12_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button12.GotFocus
        ' Reached after Button11 is pressed in a service of twelve or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.Turquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub

    Private Sub Button13_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button13.GotFocus
        ' Reached after Button12 is pressed in a service of thirteen or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise

        Button13.BackColor = Color.Turquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button14_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button14.GotFocus
        ' Reached after Button13 is pressed in a service of fourteen or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.Turquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button15_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button15.GotFocus
        ' Reached after Button14 is pressed in a service of fifteen or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.Turquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub

    Private Sub Button16_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button16.GotFocus
        ' Reached after Button15 is pressed in a service of sixteen or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.Turquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button17_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button17.GotFocus
        ' Reached after Button16 is pressed in a service of seventeen or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.Turquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button18_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button18.GotFocus
        ' Reached after Button17 is pressed in a service of eighteen or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.Turquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub

    Private Sub Button19_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button19.GotFocus
        ' Reached after Button18 is pressed in a service of nineteen or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.Turquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button20_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button20.GotFocus
        ' Reached after Button19 is pressed in a service of twenty or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.Turquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button21_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button21.GotFocus
        ' Reached after Button20 is pressed in a service of twenty-one or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.Turquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button22_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button22.GotFocus
        ' Reached after Button21 is pressed in a service of twenty-two or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.Turquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button23_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button23.GotFocus
        ' Reached after Button22 is pressed in a service of twenty-three or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.Turquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button24_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button24.GotFocus
        ' Reached after Button23 is pressed in a service of twenty-four or more songs.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.Turquoise
        Button25.BackColor = Color.PaleTurquoise
    End Sub
    Private Sub Button25_Gotfocus(sender As Object,
                               e As EventArgs) Handles Button25.GotFocus
        ' Reached after Button24 is pressed in a full service of 25 songs. This is the last
        ' highlight step.
        Button1.BackColor = Color.PaleTurquoise
        Button2.BackColor = Color.PaleTurquoise
        Button3.BackColor = Color.PaleTurquoise
        Button4.BackColor = Color.PaleTurquoise
        Button5.BackColor = Color.PaleTurquoise
        Button6.BackColor = Color.PaleTurquoise
        Button7.BackColor = Color.PaleTurquoise
        Button8.BackColor = Color.PaleTurquoise
        Button9.BackColor = Color.PaleTurquoise
        Button10.BackColor = Color.PaleTurquoise
        Button11.BackColor = Color.PaleTurquoise
        Button12.BackColor = Color.PaleTurquoise
        Button13.BackColor = Color.PaleTurquoise
        Button14.BackColor = Color.PaleTurquoise
        Button15.BackColor = Color.PaleTurquoise
        Button16.BackColor = Color.PaleTurquoise
        Button17.BackColor = Color.PaleTurquoise
        Button18.BackColor = Color.PaleTurquoise
        Button19.BackColor = Color.PaleTurquoise
        Button20.BackColor = Color.PaleTurquoise
        Button21.BackColor = Color.PaleTurquoise
        Button22.BackColor = Color.PaleTurquoise
        Button23.BackColor = Color.PaleTurquoise
        Button24.BackColor = Color.PaleTurquoise
        Button25.BackColor = Color.Turquoise
    End Sub

    ''' <summary>
    ''' Ends the program. When the process ends, Windows also drops the keep-awake request that
    ''' No_Sleep made for its thread.
    ''' </summary>
    Private Sub Btn_Close_No_Save_Click(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) Handles Btn_Close_No_Save.Click
        ' End stops the whole application straight after this form closes, so any player form
        ' still open is shut with it.
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Called only from the song buttons, only for names ending in "mp3", and always just before
    ''' Runtime_Play_MP3 is shown.
    ''' </summary>
    Private Sub Set_Volume()
        ' PC_Vol holds the text from field 14 of the settings line, or whatever was typed in
        ' since. Text that is not a number throws FormatException. Only values above 100 are
        ' capped: 75 gives a scalar of 0.75, and 150 gives 1.0.
        Dim Play_Volume As Single = Convert.ToSingle(Decimal.Parse(PC_Vol.Text))
        If Play_Volume > 100 Then Play_Volume = 100
        ' https://naudio.codeplex.com/wikipage?title=WASAPI
        Using mmdeviceEnumerator = New MMDeviceEnumerator()
            ' This sets the master volume of the default playback device for all of Windows, not
            ' just this application's stream. The Using block releases the enumerator afterwards.
            Dim device = mmdeviceEnumerator.GetDefaultAudioEndpoint(DataFlow.Render, Role.Multimedia)
            Dim audioEndpointVolume = device.AudioEndpointVolume
            ' The scalar runs from 0 to 1 on the device's volume scale, so 40 in PC_Vol sets 0.4
            ' and 100 sets the full level.
            audioEndpointVolume.MasterVolumeLevelScalar = Play_Volume / 100
        End Using
    End Sub

    ''' <summary>
    ''' ES_CONTINUOUS keeps the request in force for the calling thread until it is changed again.
    ''' Called once on the UI thread, it keeps both the display and the system awake while the
    ''' application runs. The previous state returned here is not used by Load.
    ''' </summary>
    Private Function No_Sleep() As EXECUTION_STATE
        ' The three flags are combined with Or into one request. The previous state that Windows
        ' returns becomes the result of the function.
        No_Sleep = SetThreadExecutionState(EXECUTION_STATE.ES_CONTINUOUS Or EXECUTION_STATE.ES_DISPLAY_REQUIRED Or EXECUTION_STATE.ES_SYSTEM_REQUIRED)
    End Function


    ''' <summary>
    ''' Copies CheckBox1 into Play_mp3_Only, which the song buttons read when they build the file
    ''' name.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object,
                                         e As EventArgs) Handles CheckBox1.CheckedChanged
        ' This is read only at the moment a song button is pressed. Changing it does not affect a
        ' song already started.
        Play_mp3_Only = CheckBox1.Checked

    End Sub

    ''' <summary>
    ''' Keeps Transpose equal to the spinner, both when Load sets its value and when the user steps
    ''' it.
    ''' </summary>
    Private Sub Transpose_Up_Down_ValueChanged(sender As Object,
                                               e As EventArgs) Handles Transpose_Up_Down.ValueChanged

        ' The song buttons read Transpose_Up_Down.Value directly, so this field only mirrors the
        ' spinner.
        Transpose = Transpose_Up_Down.Value

    End Sub

    ''' <summary>
    ''' When the maker is not Allen, Rodgers or Infinity, the spinner is never given a value.
    ''' Organ_Volume_Adjustment then keeps field 2 of the settings line.
    ''' </summary>
    Private Sub Organ_Volume_Up_Down_ValueChanged(sender As Object,
                                                  e As EventArgs) Handles Organ_Volume_Up_Down.ValueChanged
        ' The spinner's Decimal value is stored as an Integer. Its steps of 10 keep it whole.
        Organ_Volume_Adjustment = Organ_Volume_Up_Down.Value

    End Sub

    ''' <summary>
    ''' Keeps Simple_Piano equal to CheckBox2, which is visible only for "OP", "P" and "PM".
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object,
                                         e As EventArgs) Handles CheckBox2.CheckedChanged

        ' Only Unchecked clears the flag, so an Indeterminate state counts as True. The designer
        ' starts the box checked, which matches the field's default of True.
        If CheckBox2.CheckState = CheckState.Unchecked Then
            Simple_Piano = False

        Else
            Simple_Piano = True

        End If

    End Sub

End Class
