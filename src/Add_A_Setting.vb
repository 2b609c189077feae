' Lets an administrator view a parish's church settings, add a new setting, reorder the settings
' and save the new order to SQL Server. Load fills the drop-downs from lookup tables and copies
' the parish's non-GeniSys Church_Setting rows into parallel 1-based arrays, where one slot index
' across all arrays is one setting and slot N is shown on list line N-1. Button1 checks input
' through Setting_Inputs_OK, inserts a row, appends it as the next slot and rereads the IDs.
' Button4 and Button5 swap neighbouring slots, and Button2 writes each slot's sort number back by
' ID, so moves reach the database only through Button2. Button6 lists MIDI output devices through
' winmm.dll and opens USB_Links. Load, Button1 and Button2 each open the one shared connection and
' close it before returning.
Imports System.IO
Imports System.Data.SqlClient



Public Class Add_A_Setting
    ''' <summary>
    ''' Set once on load, from Master_Menu when Login.Master_Status is true and from Login
    ''' otherwise; it filters the settings query and becomes the Parish_ID of every inserted row.
    ''' </summary>
    Dim Parish_ID As Long
    Dim Parish_Name As String

    ''' <summary>
    ''' Organ lookup, filled from slot 1 in Organ_Name order, which is the same order as ComboBox2,
    ''' so ComboBox2 item i matches slot i+1; slot 0 is never filled and slots run to 100.
    ''' </summary>
    Dim Config_Organ_Number(100) As Integer
    Dim Config_Organ_Name(100) As String

    Dim Total_Organs As Integer

    ''' <summary>
    ''' Piano lookup built the same way as the organ arrays, so ComboBox3 item i matches slot i+1.
    ''' </summary>
    Dim Config_Piano_Number(100) As Integer
    Dim Config_Piano_Name(100) As String

    ''' <summary>
    ''' Hymnal names from slot 1, in the order the Hymnal_Name query returns them; both hymnal
    ''' drop-downs show this same list.
    ''' </summary>
    Dim Config_Hymnal_Name(100) As String

    Dim Total_Pianos As Integer

    ''' <summary>
    ''' Parallel per-setting arrays: slot X in every array describes the same Church_Setting row,
    ''' slots 1 to Total_Settings are in use and slot 0 stays empty. The move buttons swap all of
    ''' them except Setting_Sort_Order, which stays with its slot.
    ''' </summary>
    Dim Setting_ID(30) As Integer
    Dim Setting_Name(30) As String
    Dim Setting_Sort_Order(30) As Integer
    Dim Setting_Instrument(30) As String
    Dim Setting_Media(30) As Integer
    Dim Setting_Coordinator1_Name(30) As String
    Dim Setting_Coordinator1_Tel(30) As String
    Dim Setting_Coordinator1_Email(30) As String
    Dim Setting_Coordinator2_Name(30) As String
    Dim Setting_Coordinator2_Tel(30) As String
    Dim Setting_Coordinator2_Email(30) As String

    Dim Setting_Active(30) As Boolean

    Dim Setting_English(30) As Integer
    Dim Setting_Spanish(30) As Integer
    Dim Setting_Voice(30) As Integer
    Dim Setting_PC_Volume(30) As Integer

    Dim Setting_Organ_Number(30) As Integer
    Dim Setting_Organ_Name(30) As String
    Dim Setting_Organ_Volume_Adjustment(30) As Integer
    Dim Setting_Organ_USB_Port(30) As String

    Dim Setting_Piano_Number(30) As Integer
    Dim Setting_Piano_Name(30) As String
    Dim Setting_Piano_USB_Port(30) As String
    Dim Setting_Hymnal_1(30) As String
    Dim Setting_Hymnal_2(30) As String

    ''' <summary>
    ''' Button1 sets this to one more than the highest Church_Setting_ID in the whole table, across
    ''' all parishes; for example, a highest ID of 57 gives 58.
    ''' </summary>
    Dim New_Setting_Number As Integer
    ''' <summary>
    ''' X, Y and Z are form-level, so every handler that loops with them overwrites the value the
    ''' previous one left; Button1 sets Y and Z with its own scans just before it reads them.
    ''' </summary>
    Dim X As Integer
    Dim Y As Integer
    Dim Z As Integer
    ''' <summary>
    ''' Number of slots in use. Load sets it from the row count, Button1 adds one per saved setting,
    ''' and the list redraws and the Button2 loop run up to it.
    ''' </summary>
    Dim Total_Settings As Integer
    Dim New_Setting_Name As String
    Dim New_Sort_Number As Integer
    Dim New_Instrument As String
    Dim New_Coordinator1_Name As String
    Dim New_Coordinator1_Telephone As String
    Dim New_Coordinator1_email As String
    Dim New_Coordinator2_Name As String
    Dim New_Coordinator2_Telephone As String
    Dim New_Coordinator2_email As String
    Dim New_Hymnal_1 As String
    Dim New_Hymnal_2 As String
    ''' <summary>
    ''' The Selected_ fields hold one slot's values while Button4 or Button5 overwrite that slot,
    ''' and are then written into the neighbouring slot to finish the swap.
    ''' </summary>
    Dim Selected_Setting_ID As Integer
    Dim Selected_Setting_Name As String
    Dim Selected_Sort_Order As Integer
    Dim Selected_Instrument As String
    Dim Selected_English As Integer
    Dim Selected_Spanish As Integer
    Dim Selected_Active As Boolean
    Dim Selected_Voice As Integer
    Dim Selected_PC_Volume As Integer
    Dim Selected_Organ_Number As Integer
    Dim Selected_Organ_Volume_Adjustment As Integer
    Dim Selected_Organ_USB_Port As String
    Dim Selected_Piano_Number As Integer
    Dim Selected_Piano_USB_Port As String
    Dim Selected_Media As Integer
    Dim Selected_Coordinator1_Name As String
    Dim Selected_Coordinator1_Tel As String
    Dim Selected_Coordinator1_Email As String
    Dim Selected_Coordinator2_Name As String
    Dim Selected_Coordinator2_Tel As String
    Dim Selected_Coordinator2_Email As String
    Dim Selected_Hymnal_1 As String
    Dim Selected_Hymnal_2 As String

    ''' <summary>
    ''' Button6 fills this from slot 1 with MIDI output device names, and Total_MIDI_Channels holds
    ''' how many there are. All three are Public, and Add_Source is set to 1 just before USB_Links
    ''' is shown. Slots 1 to 20 give room for 20 names.
    ''' </summary>
    Public MIDI_Channel_Name(20) As String
    Public Total_MIDI_Channels As Integer
    Public Add_Source As Integer

    ''' <summary>
    ''' winmm.dll MIDI output calls. midiOutGetNumDevs gives the device count, and midiOutGetDevCaps
    ''' fills a MIDIOUTCAPS for device IDs 0 to count-1 and returns 0 on success. The A aliases are
    ''' the ANSI entry points, so strings cross as single-byte text.
    ''' </summary>
    Declare Function midiOutGetNumDevs Lib "winmm.dll" () As Integer
    Declare Function midiOutGetDevCaps Lib "winmm.dll" Alias "midiOutGetDevCapsA" (ByVal uDeviceID As Integer, ByRef lpCaps As MIDIOUTCAPS, ByVal uSize As Integer) As Integer
    Declare Function midiOutShortMsg Lib "winmm.dll" (ByVal hMidiOut As Integer, ByVal dwMsg As Integer) As Integer
    Declare Function midiOutGetErrorText Lib "winmm.dll" Alias "midiOutGetErrorTextA" (ByVal mmrError As Integer, ByVal lpText As String, ByVal uSize As Integer) As Integer
    ''' <summary>
    ''' Lays the fields out in declared order with 1-byte packing. Button6 takes its marshalled size
    ''' with Marshal.SizeOf and passes it as uSize so the call knows how much it may write.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)>
    Public Structure MIDIOUTCAPS
        Dim wMid As UShort
        Dim wPid As UShort
        Dim vDriverVersion As UInteger
        ''' <summary>
        ''' szPname is marshalled inline as a fixed buffer of MAXPNAMELEN characters and comes back
        ''' as the device name that Button6 compares and stores.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=MAXPNAMELEN)> Public szPname As String
        Dim wTechnology As UShort
        Dim wVoices As UShort
        Dim wNotes As UShort
        Dim wChannelMask As UShort
        Dim dwSupport As UInteger
    End Structure

    Private File_Name As String

    Private Conn_String As String
    ''' <summary>
    ''' One connection shared by all handlers. Each handler that uses it sets ConnectionString and
    ''' calls Open, which SqlConnection refuses on a connection that is already open, so each must
    ''' Close before it returns.
    ''' </summary>
    Private MyConnection As SqlConnection = New SqlConnection()
    Private StrSql As String
    ''' <summary>
    ''' The connection string does not enable multiple active result sets, so only one reader can be
    ''' open at a time, and each is closed before the next command runs.
    ''' </summary>
    Private dr As SqlDataReader
    Private cmd As SqlCommand


    ''' <summary>
    ''' Opens the connection and works out the parish. It then fills each drop-down from its lookup
    ''' table, loads the parish's settings into the slot arrays and ListBox1, and closes the
    ''' connection. Any SqlException while reading shows a message and ends the application.
    ''' </summary>
    Private Sub Add_A_Setting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Conn_String = "Data Source=db-server.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()
        'Read Parish
        If Login.Master_Status Then
            ' A master user works on the parish chosen in Master_Menu; anyone else works on the
            ' parish they logged in with.
            Parish_ID = Master_Menu.Parish_ID
            Parish_Name = Master_Menu.Parish_Name
        Else
            Parish_ID = Login.Parish_ID
            Parish_Name = Login.Parish_Name
        End If

        Label2.Text = Parish_Name

        'Read Configuration Data
        StrSql = "Select Instrument From Instrument_Master;"
        ' Instrument codes go into ComboBox1 trimmed, because the rest of the form compares them
        ' exactly ("M", "O", "OM", "OP", "P", "PM") or by their first or last letter, and trailing
        ' spaces would make those tests miss.
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader

            While dr.Read
                ComboBox1.Items.Add(Trim(dr("Instrument")))
            End While
        Catch ex As SqlException
            ' Only a database error is handled here. End stops the whole application, not just
            ' this form.
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        ' Closing here frees the connection for the next command.
        dr.Close()

        ' Media sources are read unordered. Button1 stores ComboBox4.SelectedIndex + 1 as
        ' Media_Source, so a source's position in this list is the number that gets saved.
        StrSql = "Select Source From Media_Source;"
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader

            While dr.Read
                ComboBox4.Items.Add(Trim(dr("Source")))
            End While
        Catch ex As SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        dr.Close()


        'Read Organ Configuration Data
        X = 0

        ' Ordering by Organ_Name keeps the slot arrays and ComboBox2 in the same order, which
        ' Button1's name scan relies on to find the organ number.
        StrSql = "SELECT Organ_Number, Organ_Name FROM Organ_Config "
        StrSql = StrSql & "ORDER by Organ_Name;"
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader

            While dr.Read
                X = X + 1
                Config_Organ_Number(X) = dr("Organ_Number")
                Config_Organ_Name(X) = dr("Organ_Name")
                ComboBox2.Items.Add(dr("Organ_Name"))
            End While
            ' Number of organ slots filled; 0 when Organ_Config has no rows.
            Total_Organs = X
        Catch ex As SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        dr.Close()

        ' Cleared before filling so the interface list holds only this query's rows.
        ComboBox7.Items.Clear()

        StrSql = "Select Interface_Name from Organ_USB_Interface_Name "
        StrSql = StrSql & "ORDER BY Interface_Name;"
        X = 0
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader

            While dr.Read
                ComboBox7.Items.Add(dr("Interface_Name"))
                X = X + 1
            End While

        Catch ex As SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        dr.Close()

        'Read Piano Configuration Data
        X = 0

        ' Same scheme for pianos: slot X+1 and ComboBox3 item X come from the same row.
        StrSql = "Select Piano, Name From Piano_Config "
        StrSql = StrSql & "ORDER by Name;"
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader

            While dr.Read
                X = X + 1
                Config_Piano_Number(X) = dr("Piano")
                Config_Piano_Name(X) = dr("Name")
                ComboBox3.Items.Add(dr("Name"))
            End While
            Total_Pianos = X
        Catch ex As SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        dr.Close()

        ComboBox8.Items.Clear()

        StrSql = "Select Interface_Name from Piano_USB_Interface_Name "
        StrSql = StrSql & "ORDER BY Interface_Name;"
        X = 0
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader

            While dr.Read
                ComboBox8.Items.Add(dr("Interface_Name"))
                X = X + 1
            End While

        Catch ex As SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        dr.Close()

        'Read Hymnal Names
        X = 0

        ' Each hymnal name is added to both ComboBox5 and ComboBox6 so either hymnal can be picked
        ' from the full list.
        StrSql = "Select Name From Hymnal_Name;"
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader

            While dr.Read
                X = X + 1
                Config_Hymnal_Name(X) = dr("Name")
                ComboBox5.Items.Add(dr("Name"))
                ComboBox6.Items.Add(dr("Name"))
            End While
            Total_Pianos = X
        Catch ex As SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        dr.Close()

        'Read Current Settings for Parish
        StrSql = "Select Church_Setting_ID, Parish_ID, Sort_Order, Church_Setting_Descrip, Instrument, English, Spanish, Active, Voice, PC_Vol, GeniSys, Organ_Number, Organ_Volume, Organ_Interface, Piano_Number, Piano_Interface, Media_Source, "
        StrSql = StrSql & "Site_Coord_1_Name, Site_Coord_1_Tel, Site_Coord_1_Email, Site_Coord_2_Name, Site_Coord_2_Tel, Site_Coord_2_Email, Hymnal_1, Hymnal_2 "
        StrSql = StrSql & "From Church_Setting "
        StrSql = StrSql & "Where Parish_ID = @Parish_ID And GeniSys <> 1 "
        StrSql = StrSql & "Order By Sort_Order;"
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Parish_ID", Parish_ID)
        Try
            dr = cmd.ExecuteReader
            X = 0
            While dr.Read
                X = X + 1
                ' Slots run from 1 to 30, so at most 30 settings fit. A 31st row raises
                ' IndexOutOfRangeException, which the SqlException handler does not catch.
                Setting_ID(X) = dr("Church_Setting_ID")
                Setting_Name(X) = dr("Church_Setting_Descrip")
                Setting_Sort_Order(X) = dr("Sort_Order")
                Setting_Instrument(X) = dr("Instrument")
                Setting_English(X) = dr("English")
                Setting_Spanish(X) = dr("Spanish")
                Setting_Voice(X) = dr("Voice")
                Setting_PC_Volume(X) = dr("PC_Vol")
                Setting_Active(X) = dr("Active")
                ' From here on each nullable column is tested: NULL becomes -1 for organ and piano
                ' numbers, 100 for organ volume and an empty string for text. The columns read
                ' above this test are taken as non-NULL, since converting DBNull to a number,
                ' string or Boolean raises InvalidCastException.
                If Not IsDBNull(dr("Organ_Number")) Then
                    Setting_Organ_Number(X) = dr("Organ_Number")
                Else
                    Setting_Organ_Number(X) = -1
                End If
                If Not IsDBNull(dr("Organ_Volume")) Then
                    Setting_Organ_Volume_Adjustment(X) = dr("Organ_Volume")
                Else
                    Setting_Organ_Volume_Adjustment(X) = 100
                End If
                If Not IsDBNull(dr("Organ_Interface")) Then
                    Setting_Organ_USB_Port(X) = dr("Organ_Interface")
                Else
                    Setting_Organ_USB_Port(X) = ""
                End If
                If Not IsDBNull(dr("Piano_Number")) Then
                    Setting_Piano_Number(X) = dr("Piano_Number")
                Else
                    Setting_Piano_Number(X) = -1
                End If
                If Not IsDBNull(dr("Piano_Interface")) Then
                    Setting_Piano_USB_Port(X) = dr("Piano_Interface")
                Else
                    Setting_Piano_USB_Port(X) = ""
                End If
                If Not IsDBNull(dr("Site_Coord_1_Name")) Then
                    Setting_Coordinator1_Name(X) = dr("Site_Coord_1_Name")
                Else
                    Setting_Coordinator1_Name(X) = ""
                End If
                If Not IsDBNull(dr("Site_Coord_1_Tel")) Then
                    Setting_Coordinator1_Tel(X) = dr("Site_Coord_1_Tel")
                Else
                    Setting_Coordinator1_Tel(X) = ""
                End If
                If Not IsDBNull(dr("Site_Coord_1_Email")) Then
                    Setting_Coordinator1_Email(X) = dr("Site_Coord_1_Email")
                Else
                    Setting_Coordinator1_Email(X) = ""
                End If
                If Not IsDBNull(dr("Site_Coord_2_Name")) Then
                    Setting_Coordinator2_Name(X) = dr("Site_Coord_2_Name")
                Else
                    Setting_Coordinator2_Name(X) = ""
                End If
                If Not IsDBNull(dr("Site_Coord_2_Tel")) Then
                    Setting_Coordinator2_Tel(X) = dr("Site_Coord_2_Tel")
                Else
                    Setting_Coordinator2_Tel(X) = ""
                End If
                If Not IsDBNull(dr("Site_Coord_2_Email")) Then
                    Setting_Coordinator2_Email(X) = dr("Site_Coord_2_Email")
                Else
                    Setting_Coordinator2_Email(X) = ""
                End If
                If Not IsDBNull(dr("Hymnal_1")) Then
                    Setting_Hymnal_1(X) = dr("Hymnal_1")
                Else
                    Setting_Hymnal_1(X) = ""
                End If
                If Not IsDBNull(dr("Hymnal_2")) Then
                    Setting_Hymnal_2(X) = dr("Hymnal_2")
                Else
                    Setting_Hymnal_2(X) = ""
                End If
            End While
            ' Number of rows read; 0 leaves ListBox1 empty.
            Total_Settings = X
        Catch ex As SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        If Total_Settings > 0 Then
            Dim List_Input As String
            For X = 1 To Total_Settings
                If Setting_Active(X) = True Then
                    ' The name is padded with spaces and cut to 30 characters so the status column
                    ' lines up in the fixed-width Lucida Console font. For example, "Chapel" (6
                    ' characters) gets 24 trailing spaces, then four spaces and "Active". Longer
                    ' names are cut at 30.
                    List_Input = Strings.Left(Setting_Name(X) & "                               ", 30) & "    Active"
                Else
                    List_Input = Strings.Left(Setting_Name(X) & "                               ", 30) & "    Inactive"
                End If
                ListBox1.Items.Add(List_Input)
            Next
        End If

        ' The reader is closed only after the list is built, and the connection is closed so the
        ' form holds no open connection while it waits for the user.
        dr.Close()
        MyConnection.Close()

    End Sub


    ''' <summary>
    ''' Saves the new setting. It checks input, takes the next free ID, inserts the row and appends
    ''' it as slot Total_Settings. It then redraws the list, rereads the IDs in sort order and
    ''' clears the entry fields.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim List_Input As String
        Dim New_Sort_Number As Integer
        Dim New_Setting_Name As String
        Dim New_Instrument As String
        Dim New_PC_Volume As Integer
        Dim New_English As Integer
        Dim New_Spanish As Integer
        Dim New_Organ_Number As Integer
        Dim New_Organ_Volume_Adjust As Integer
        Dim New_Organ_USB_Port As String
        Dim New_Piano_Number As Integer
        Dim New_Piano_USB_Port As String
        Dim New_Setting_Source As Integer
        ' Every check runs before the cursor changes or the connection opens, so a rejected click
        ' writes nothing and leaves the form as it was.
        If Not Setting_Inputs_OK() Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        'Open SQL
        Conn_String = "Data Source=db-server.example;Initial Catalog=quabeTro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()

        'Determine New Number

        StrSql = "Select Top 1 Church_Setting_ID From Church_Setting Order By Church_Setting_ID DESC;"
        ' TOP 1 with DESC reads the highest ID in the whole table. If the table has no rows, the
        ' loop body never runs and New_Setting_Number keeps whatever it held, which is 0 on the
        ' first save.
        cmd = New SqlCommand(StrSql, MyConnection)

        dr = cmd.ExecuteReader

        While dr.Read
            New_Setting_Number = dr("Church_Setting_ID") + 1
        End While
        dr.Close()

        'Define values needed for push
        Total_Settings = Total_Settings + 1
        ' The new setting always goes last, one past the last loaded sort order. With 4 settings
        ' loaded at 1 to 4 it gets 5.
        New_Sort_Number = Setting_Sort_Order(Total_Settings - 1) + 1
        ' The lines above moved Total_Settings to the new slot first. For a parish with no
        ' settings the new slot is 1, and the sort number comes from slot 0, which is never
        ' filled, so it is 0 + 1 = 1.
        New_Setting_Name = TextBox1.Text
        New_Instrument = ComboBox1.Text
        ' The media source is stored by position: the first ComboBox4 item is saved as 1, the
        ' second as 2.
        New_Setting_Source = ComboBox4.SelectedIndex + 1
        ' Assigning the text to an Integer converts it; Setting_Inputs_OK has already parsed it
        ' and kept it within 0 to 100.
        New_PC_Volume = PC_Volume.Text

        ' Languages are saved as 1 or 0. The CheckedChanged handlers stop both from being checked,
        ' but both may be unchecked, which saves 0 and 0.
        If English.CheckState = CheckState.Checked Then
            New_English = 1
        Else
            New_English = 0
        End If
        If Spanish.CheckState = CheckState.Checked Then
            New_Spanish = 1
        Else
            New_Spanish = 0
        End If

        ' The instrument code decides which organ and piano values are saved. "M" saves -1 for
        ' organ number, organ volume and piano number, with empty ports.
        If ComboBox1.Text = "M" Then
            New_Organ_Number = -1
            New_Organ_Volume_Adjust = -1
            New_Organ_USB_Port = ""
            New_Piano_Number = -1
            New_Piano_USB_Port = ""
        End If
        ' Y finds the chosen organ's slot by name. The scan starts at slot 0, which is never
        ' filled and compares as an empty string, so it moves on to slot 1. Setting_Inputs_OK has
        ' made sure an organ is picked for any code starting with O, and ComboBox2 holds the same
        ' names, so a match is found.
        If Strings.Left(ComboBox1.Text, 1) = "O" Then
            Y = 0
            While Config_Organ_Name(Y) <> ComboBox2.Text
                Y = Y + 1
            End While
        End If
        ' Z finds the piano slot the same way, for any code whose first or last letter is P, which
        ' covers P, PM and OP.
        If Strings.Left(ComboBox1.Text, 1) = "P" Or Strings.Right(ComboBox1.Text, 1) = "P" Then
            Z = 0
            While Config_Piano_Name(Z) <> ComboBox3.Text
                Z = Z + 1
            End While
        End If
        ' Only "OP" saves both USB interface names. The organ volume text is converted to an
        ' Integer here and is 100 unless the user changed it.
        If ComboBox1.Text = "OP" Then
            New_Organ_Number = Config_Organ_Number(Y)
            New_Organ_Volume_Adjust = TextBox2.Text
            New_Organ_USB_Port = ComboBox7.Text
            New_Piano_Number = Config_Piano_Number(Z)
            New_Piano_USB_Port = ComboBox8.Text
        End If
        ' "O" and "OM" save the organ with an empty port and no piano.
        If ComboBox1.Text = "O" Or ComboBox1.Text = "OM" Then
            New_Organ_Number = Config_Organ_Number(Y)
            New_Organ_Volume_Adjust = TextBox2.Text
            New_Organ_USB_Port = ""
            New_Piano_Number = -1
            New_Piano_USB_Port = ""
        End If
        ' "P" and "PM" save the piano with an empty port and no organ, using -1 for organ volume.
        If ComboBox1.Text = "P" Or ComboBox1.Text = "PM" Then
            New_Organ_Volume_Adjust = -1
            New_Organ_Number = -1
            New_Organ_USB_Port = ""
            New_Piano_Number = Config_Piano_Number(Z)
            New_Piano_USB_Port = ""
        End If
        New_Coordinator1_Name = TextBox3.Text
        New_Coordinator1_Telephone = TextBox4.Text
        New_Coordinator1_email = TextBox5.Text
        New_Coordinator2_Name = TextBox6.Text
        New_Coordinator2_Telephone = TextBox7.Text
        New_Coordinator2_email = TextBox8.Text
        New_Hymnal_1 = ComboBox5.Text
        New_Hymnal_2 = ComboBox6.Text

        ' Voice is fixed at 0, Active at 1 and GeniSys at 0, so the new row passes the GeniSys <>
        ' 1 filter and shows as Active. Every user-entered value goes in as a parameter.
        StrSql = "INSERT INTO Church_Setting ( Church_Setting_ID, Parish_ID, Sort_Order, Church_Setting_Descrip, Instrument, [English], [Spanish], [Voice], [PC_Vol], Active, GeniSys, Organ_Number, Organ_Volume, Organ_Interface, Piano_Number, Piano_Interface, Media_Source, "
        StrSql = StrSql & "Site_Coord_1_Name, Site_Coord_1_Tel, Site_Coord_1_Email, Site_Coord_2_Name, Site_Coord_2_Tel, Site_Coord_2_Email, Hymnal_1, Hymnal_2 ) "
        StrSql = StrSql & "Values (@Setting_ID, @Parish_ID, @Sort_Order, @Descrip, @Instrument, @English, @Spanish, 0, @PC_Vol, 1, 0, @Organ_Number, @Organ_Volume, @Organ_Interface, @Piano_Number, @Piano_Interface, @Media_Source, "
        StrSql = StrSql & "@Coord1_Name, @Coord1_Tel, @Coord1_Email, @Coord2_Name, @Coord2_Tel, @Coord2_Email, @Hymnal_1, @Hymnal_2 );"
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Setting_ID", New_Setting_Number)
        cmd.Parameters.AddWithValue("@Parish_ID", Parish_ID)
        cmd.Parameters.AddWithValue("@Sort_Order", New_Sort_Number)
        cmd.Parameters.AddWithValue("@Descrip", New_Setting_Name)
        cmd.Parameters.AddWithValue("@Instrument", New_Instrument)
        cmd.Parameters.AddWithValue("@English", New_English)
        cmd.Parameters.AddWithValue("@Spanish", New_Spanish)
        cmd.Parameters.AddWithValue("@PC_Vol", New_PC_Volume)
        cmd.Parameters.AddWithValue("@Organ_Number", New_Organ_Number)
        cmd.Parameters.AddWithValue("@Organ_Volume", New_Organ_Volume_Adjust)
        ' If() turns a port that is still Nothing into an empty string, so the parameter always
        ' has a value; integer locals that no branch above assigned go in as 0.
        cmd.Parameters.AddWithValue("@Organ_Interface", If(New_Organ_USB_Port, ""))
        cmd.Parameters.AddWithValue("@Piano_Number", New_Piano_Number)
        cmd.Parameters.AddWithValue("@Piano_Interface", If(New_Piano_USB_Port, ""))
        cmd.Parameters.AddWithValue("@Media_Source", New_Setting_Source)
        cmd.Parameters.AddWithValue("@Coord1_Name", New_Coordinator1_Name)
        cmd.Parameters.AddWithValue("@Coord1_Tel", New_Coordinator1_Telephone)
        cmd.Parameters.AddWithValue("@Coord1_Email", New_Coordinator1_email)
        cmd.Parameters.AddWithValue("@Coord2_Name", New_Coordinator2_Name)
        cmd.Parameters.AddWithValue("@Coord2_Tel", New_Coordinator2_Telephone)
        cmd.Parameters.AddWithValue("@Coord2_Email", New_Coordinator2_email)
        cmd.Parameters.AddWithValue("@Hymnal_1", New_Hymnal_1)
        cmd.Parameters.AddWithValue("@Hymnal_2", New_Hymnal_2)
        ' The row is written at this point; the array and list updates below only mirror it in
        ' memory.
        cmd.ExecuteNonQuery()

        ' Slot Total_Settings is the new last row, holding New_Sort_Number, so the list and Save
        ' Sort Order see it in last place.
        Setting_Sort_Order(Total_Settings) = New_Sort_Number
        Setting_Name(Total_Settings) = TextBox1.Text
        Setting_Voice(Total_Settings) = 0
        Setting_PC_Volume(Total_Settings) = PC_Volume.Text

        ' SelectedItem is read here while it is still set; it is cleared further down.
        Setting_Instrument(Total_Settings) = ComboBox1.SelectedItem

        Setting_Organ_Number(Total_Settings) = New_Organ_Number
        Setting_Organ_USB_Port(Total_Settings) = New_Organ_USB_Port
        Setting_Organ_Volume_Adjustment(Total_Settings) = New_Organ_Volume_Adjust

        Setting_Piano_Number(Total_Settings) = New_Piano_Number
        Setting_Piano_USB_Port(Total_Settings) = New_Piano_USB_Port

        Setting_Coordinator1_Name(Total_Settings) = New_Coordinator1_Name
        Setting_Coordinator1_Tel(Total_Settings) = New_Coordinator1_Telephone
        Setting_Coordinator1_Email(Total_Settings) = New_Coordinator1_email

        Setting_Coordinator2_Name(Total_Settings) = New_Coordinator2_Name
        Setting_Coordinator2_Tel(Total_Settings) = New_Coordinator2_Telephone
        Setting_Coordinator2_Email(Total_Settings) = New_Coordinator2_email

        Setting_Hymnal_1(Total_Settings) = New_Hymnal_1
        Setting_Hymnal_2(Total_Settings) = New_Hymnal_2

        Setting_Active(Total_Settings) = True

        ' Redrawn from the arrays rather than the database, in the same 30-character layout that
        ' Load uses.
        ListBox1.Items.Clear()
        For X = 1 To Total_Settings
            If Setting_Active(X) = True Then
                List_Input = Strings.Left(Setting_Name(X) & "                               ", 30) & "    Active"
            Else
                List_Input = Strings.Left(Setting_Name(X) & "                               ", 30) & "    Inactive"
            End If
            ListBox1.Items.Add(List_Input)
        Next

        TextBox1.Text = ""
        ' Setting SelectedIndex to -1 raises ComboBox1_SelectedIndexChanged, which exits at once
        ' on -1, so the organ and piano controls stay as they were until they are hidden further
        ' down.
        ComboBox1.SelectedIndex = -1
        English.CheckState = CheckState.Checked
        Spanish.CheckState = CheckState.Unchecked

        'Read Current Settings for Parish
        StrSql = "Select Church_Setting_ID "
        StrSql = StrSql & "From Church_Setting "
        StrSql = StrSql & "Where Parish_ID = @Parish_ID And GeniSys <> 1 "
        StrSql = StrSql & "Order By Sort_Order;"
        ' Refills Setting_ID in Sort_Order order, without the GeniSys rows the load leaves out, so
        ' the last slot holds the new row's ID when Save Sort Order runs.
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Parish_ID", Parish_ID)
        Try
            dr = cmd.ExecuteReader
            X = 0
            While dr.Read
                X = X + 1
                Setting_ID(X) = dr("Church_Setting_ID")
            End While

        Catch ex As SqlException
            ' If this reread fails, the new row has already been inserted; the message is shown
            ' and End stops the application.
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try

        ' Closed before the message box so the connection is not held while the user reads it.
        MyConnection.Close()
        MsgBox("Update Complete")

        TextBox1.Text = ""
        English.CheckState = CheckState.Checked
        Spanish.CheckState = CheckState.Unchecked
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        TextBox8.Text = ""
        ComboBox1.SelectedIndex = -1

        ' Clearing ComboBox4 raises its handler; with empty text it takes the else branch and
        ' shows the PC volume controls again.
        ComboBox4.SelectedIndex = -1

        ' The organ and piano pickers are hidden to match the cleared instrument.
        Label7.Visible = False
        ComboBox2.Visible = False

        Label9.Visible = False
        ' PC volume goes back to 35 for the next setting.
        PC_Volume.Text = "35"

        TextBox2.Visible = False
        Label10.Visible = False

        Label8.Visible = False
        ComboBox3.Visible = False

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The input checks Save Setting makes, each with its message; Edit_A_Setting's Save makes them too.
    ''' </summary>
    Protected Function Setting_Inputs_OK() As Boolean
        ' The checks run in a fixed order and stop at the first failure, so one click shows at
        ' most one message.
        If TextBox1.Text = "" Then
            MsgBox("Please enter a setting name")
            Return False
        End If
        If ComboBox1.Text = "" Then
            MsgBox("Please Select an instrument")
            Return False
        End If
        If PC_Volume.Text = "" Then
            MsgBox("Enter a value For PC volume")
            Return False
        Else
            ' The range is 0 to 100 inclusive: 0 and 100 pass, while -1 and 101 are rejected.
            If Integer.Parse(PC_Volume.Text) > 100 Or Integer.Parse(PC_Volume.Text) < 0 Then
                MsgBox("Enter a value For PC volume from 0 To 100 (percent)")
                Return False
            End If
        End If
        ' A code starting with O (O, OM, OP) needs an organ model and an organ volume; only OP
        ' also needs the organ and piano interface names.
        If Strings.Left(ComboBox1.SelectedItem.ToString, 1) = "O" And ComboBox2.SelectedIndex = -1 Then
            MsgBox("Select organ model")
            Return False
        End If

        If Strings.Left(ComboBox1.SelectedItem.ToString, 1) = "O" And TextBox2.Text = "" Then
            MsgBox("Select organ adjustment volume (100 Is Default)")
            Return False
        End If
        If ComboBox1.SelectedItem.ToString = "OP" And ComboBox7.Text = "" Then
            MsgBox("Select Organ MIDI Interface")
            Return False
        End If

        ' A piano model is needed when the code starts or ends with P, so P, PM and OP all need
        ' one.
        If (Strings.Left(ComboBox1.SelectedItem.ToString, 1) = "P" Or Strings.Right(ComboBox1.SelectedItem.ToString, 1) = "P") And ComboBox3.SelectedIndex = -1 Then
            MsgBox("Select piano model")
            Return False
        End If

        If ComboBox1.SelectedItem.ToString = "OP" And ComboBox8.Text = "" Then
            MsgBox("Select Piano MIDI Interface")
            Return False
        End If

        ' Source and instrument must agree. The MP3 or phone source is allowed only with a code
        ' starting with M, and the USB source is refused with such a code.
        If (ComboBox4.SelectedItem.ToString = "MP3" Or ComboBox4.SelectedItem.ToString = "Android") And Strings.Left(ComboBox1.SelectedItem.ToString, 1) <> "M" Then
            MsgBox("MP3 player cannot be selected For Organ Or Piano options.  Select M for Instrument or select a different source.")
            Return False
        End If

        If ComboBox4.SelectedItem.ToString = "USB" And Strings.Left(ComboBox1.SelectedItem.ToString, 1) = "M" Then
            MsgBox("USB cannot be selected For MP3 only play.  Choose either Computer Or MP3 Player")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes each slot's sort number to the ID now in that slot, one UPDATE per slot with no
    ''' transaction. If one fails, the earlier ones stay written and End stops the application.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Cursor = Cursors.WaitCursor

        'Open SQL
        Conn_String = "Data Source=db-server.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()

        'Update Sort Order of Setting
        For X = 1 To Total_Settings


            ' The move buttons swap IDs but leave Setting_Sort_Order in place, so this loop is
            ' what reorders the rows. For example, slots 1 and 2 hold sort numbers 1 and 2 and IDs
            ' 10 and 11. After ID 11 is moved up, slot 1 holds ID 11, so ID 11 gets 1 and ID 10
            ' gets 2.
            StrSql = "Update Church_Setting Set Sort_Order = @Sort_Order Where Church_Setting_ID = @Setting_ID;"
            cmd = New SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Sort_Order", Setting_Sort_Order(X))
            cmd.Parameters.AddWithValue("@Setting_ID", Setting_ID(X))
            Try
                cmd.ExecuteNonQuery()

            Catch ex As SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
        Next


        MyConnection.Close()
        Me.Cursor = Cursors.Default
        ' The shell Popup closes itself after 1 second, so the confirmation does not wait for a
        ' click.
        CreateObject("WScript.Shell").Popup("Update Complete", 1, "Title")
    End Sub

    ''' <summary>
    ''' Shows the admin menu and closes this form; moves not yet saved by Button2 live only in the
    ''' arrays and are lost.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Admin_Menu.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves the selected setting one place up in memory; nothing reaches the database until
    ''' Button2.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("Select a Setting to Move")
            Exit Sub
        End If
        ' The top line (index 0) cannot move up, so nothing happens for it.
        If ListBox1.SelectedIndex > 0 Then

            'Save selected setting information
            Dim Y = ListBox1.SelectedIndex
            Selected_Setting_ID = Setting_ID(Y)
            Selected_Setting_Name = Setting_Name(Y)
            Selected_Sort_Order = Setting_Sort_Order(Y)
            Selected_Instrument = Setting_Instrument(Y)
            Selected_English = Setting_English(Y)
            Selected_Spanish = Setting_Spanish(Y)
            Selected_Active = Setting_Active(Y)
            Selected_Voice = Setting_Voice(Y)
            Selected_PC_Volume = Setting_PC_Volume(Y)
            Selected_Organ_Number = Setting_Organ_Number(Y)
            Selected_Organ_Volume_Adjustment = Setting_Organ_Volume_Adjustment(Y)
            Selected_Organ_USB_Port = Setting_Organ_USB_Port(Y)
            Selected_Piano_Number = Setting_Piano_Number(Y)
            Selected_Piano_USB_Port = Setting_Piano_USB_Port(Y)
            Selected_Media = Setting_Media(Y)
            Selected_Coordinator1_Name = Setting_Coordinator1_Name(Y)
            Selected_Coordinator1_Tel = Setting_Coordinator1_Tel(Y)
            Selected_Coordinator1_Email = Setting_Coordinator1_Email(Y)
            Selected_Coordinator2_Name = Setting_Coordinator2_Name(Y)
            Selected_Coordinator2_Tel = Setting_Coordinator2_Tel(Y)
            Selected_Coordinator2_Email = Setting_Coordinator2_Email(Y)
            Selected_Hymnal_1 = Setting_Hymnal_1(Y)
            Selected_Hymnal_2 = Setting_Hymnal_2(Y)

            'Move setting up 1
            Setting_ID(Y) = Setting_ID(Y + 1)
            ' Every field except Setting_Sort_Order is swapped, so the sort number stays with the
            ' position.
            Setting_Name(Y) = Setting_Name(Y + 1)

            Setting_Instrument(Y) = Setting_Instrument(Y + 1)
            Setting_English(Y) = Setting_English(Y + 1)
            Setting_Spanish(Y) = Setting_Spanish(Y + 1)
            Setting_Active(Y) = Setting_Active(Y + 1)
            Setting_Voice(Y) = Setting_Voice(Y + 1)
            Setting_PC_Volume(Y) = Setting_PC_Volume(Y + 1)
            Setting_Organ_Number(Y) = Setting_Organ_Number(Y + 1)
            Setting_Organ_Volume_Adjustment(Y) = Setting_Organ_Volume_Adjustment(Y + 1)
            Setting_Organ_USB_Port(Y) = Setting_Organ_USB_Port(Y + 1)
            Setting_Piano_Number(Y) = Setting_Piano_Number(Y + 1)
            Setting_Piano_USB_Port(Y) = Setting_Piano_USB_Port(Y + 1)
            Setting_Media(Y) = Setting_Media(Y + 1)
            Setting_Coordinator1_Name(Y) = Setting_Coordinator1_Name(Y + 1)
            Setting_Coordinator1_Tel(Y) = Setting_Coordinator1_Tel(Y + 1)
            Setting_Coordinator1_Email(Y) = Setting_Coordinator1_Email(Y + 1)
            Setting_Coordinator2_Name(Y) = Setting_Coordinator2_Name(Y + 1)
            Setting_Coordinator2_Tel(Y) = Setting_Coordinator2_Tel(Y + 1)
            Setting_Coordinator2_Email(Y) = Setting_Coordinator2_Email(Y + 1)
            Setting_Hymnal_1(Y) = Setting_Hymnal_1(Y + 1)
            Setting_Hymnal_2(Y) = Setting_Hymnal_2(Y + 1)

            'Save selected setting attribs in location of setting moved
            Setting_ID(Y + 1) = Selected_Setting_ID
            Setting_Name(Y + 1) = Selected_Setting_Name
            Setting_Instrument(Y + 1) = Selected_Instrument
            Setting_English(Y + 1) = Selected_English
            Setting_Spanish(Y + 1) = Selected_Spanish
            Setting_Voice(Y + 1) = Selected_Voice
            Setting_PC_Volume(Y + 1) = Selected_PC_Volume
            Setting_Active(Y + 1) = Selected_Active
            Setting_Organ_Number(Y + 1) = Selected_Organ_Number
            Setting_Organ_Volume_Adjustment(Y + 1) = Selected_Organ_Volume_Adjustment
            Setting_Organ_USB_Port(Y + 1) = Selected_Organ_USB_Port
            Setting_Piano_Number(Y + 1) = Selected_Piano_Number
            Setting_Piano_USB_Port(Y + 1) = Selected_Piano_USB_Port
            Setting_Media(Y + 1) = Selected_Media
            Setting_Coordinator1_Name(Y + 1) = Selected_Coordinator1_Name
            Setting_Coordinator1_Tel(Y + 1) = Selected_Coordinator1_Tel
            Setting_Coordinator1_Email(Y + 1) = Selected_Coordinator1_Email
            Setting_Coordinator2_Name(Y + 1) = Selected_Coordinator2_Name
            Setting_Coordinator2_Tel(Y + 1) = Selected_Coordinator2_Tel
            Setting_Coordinator2_Email(Y + 1) = Selected_Coordinator2_Email
            Setting_Hymnal_1(Y + 1) = Selected_Hymnal_1
            Setting_Hymnal_2(Y + 1) = Selected_Hymnal_2


            'Redisplay the List Box
            Dim List_Input As String
            ListBox1.Items.Clear()
            For X = 1 To Total_Settings
                If Setting_Active(X) = True Then
                    List_Input = Strings.Left(Setting_Name(X) & "                               ", 30) & "    Active"
                Else
                    List_Input = Strings.Left(Setting_Name(X) & "                               ", 30) & "    Inactive"
                End If
                ListBox1.Items.Add(List_Input)
            Next

            ' Reselects the moved setting at its new line, Y - 1.
            ListBox1.SelectedIndex = Y - 1
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected setting one place down in memory; like Button4, it changes nothing in the
    ''' database until Button2.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        If ListBox1.SelectedIndex = -1 Then
            MsgBox("Select a Setting to Move")
            Exit Sub
        End If
        ' The last line cannot move down.
        If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then

            'Save selected setting information
            Dim Y = ListBox1.SelectedIndex + 1
            Selected_Setting_ID = Setting_ID(Y + 1)
            Selected_Setting_Name = Setting_Name(Y + 1)
            Selected_Sort_Order = Setting_Sort_Order(Y + 1)
            Selected_Instrument = Setting_Instrument(Y + 1)
            Selected_English = Setting_English(Y + 1)
            Selected_Spanish = Setting_Spanish(Y + 1)
            Selected_Active = Setting_Active(Y + 1)
            Selected_Voice = Setting_Voice(Y + 1)
            Selected_PC_Volume = Setting_PC_Volume(Y + 1)
            Selected_Organ_Number = Setting_Organ_Number(Y + 1)
            Selected_Organ_Volume_Adjustment = Setting_Organ_Volume_Adjustment(Y + 1)
            Selected_Organ_USB_Port = Setting_Organ_USB_Port(Y + 1)
            Selected_Piano_Number = Setting_Piano_Number(Y + 1)
            Selected_Piano_USB_Port = Setting_Piano_USB_Port(Y + 1)
            Selected_Media = Setting_Media(Y + 1)
            Selected_Coordinator1_Name = Setting_Coordinator1_Name(Y + 1)
            Selected_Coordinator1_Tel = Setting_Coordinator1_Tel(Y + 1)
            Selected_Coordinator1_Email = Setting_Coordinator1_Email(Y + 1)
            Selected_Coordinator2_Name = Setting_Coordinator2_Name(Y + 1)
            Selected_Coordinator2_Tel = Setting_Coordinator2_Tel(Y + 1)
            Selected_Coordinator2_Email = Setting_Coordinator2_Email(Y + 1)
            Selected_Hymnal_1 = Setting_Hymnal_1(Y + 1)
            Selected_Hymnal_2 = Setting_Hymnal_2(Y + 1)

            'Move setting down 1
            Setting_ID(Y + 1) = Setting_ID(Y)
            ' As in Button4, Setting_Sort_Order is not swapped.
            Setting_Name(Y + 1) = Setting_Name(Y)

            Setting_Instrument(Y + 1) = Setting_Instrument(Y)
            Setting_English(Y + 1) = Setting_English(Y)
            Setting_Spanish(Y + 1) = Setting_Spanish(Y)
            Setting_Active(Y + 1) = Setting_Active(Y)
            Setting_Voice(Y + 1) = Setting_Voice(Y)
            Setting_PC_Volume(Y + 1) = Setting_PC_Volume(Y)
            Setting_Organ_Number(Y + 1) = Setting_Organ_Number(Y)
            Setting_Organ_Volume_Adjustment(Y + 1) = Setting_Organ_Volume_Adjustment(Y)
            Setting_Organ_USB_Port(Y + 1) = Setting_Organ_USB_Port(Y)
            Setting_Piano_Number(Y + 1) = Setting_Piano_Number(Y)
            Setting_Piano_USB_Port(Y + 1) = Setting_Piano_USB_Port(Y)
            Setting_Media(Y + 1) = Setting_Media(Y)
            Setting_Coordinator1_Name(Y + 1) = Setting_Coordinator1_Name(Y)
            Setting_Coordinator1_Tel(Y + 1) = Setting_Coordinator1_Tel(Y)
            Setting_Coordinator1_Email(Y + 1) = Setting_Coordinator1_Email(Y)
            Setting_Coordinator2_Name(Y + 1) = Setting_Coordinator2_Name(Y)
            Setting_Coordinator2_Tel(Y + 1) = Setting_Coordinator2_Tel(Y)
            Setting_Coordinator2_Email(Y + 1) = Setting_Coordinator2_Email(Y)
            Setting_Hymnal_1(Y + 1) = Setting_Hymnal_1(Y)
            Setting_Hymnal_2(Y + 1) = Setting_Hymnal_2(Y)

            'Save selected setting attribs in location of setting moved
            Setting_ID(Y) = Selected_Setting_ID
            Setting_Name(Y) = Selected_Setting_Name
            Setting_Instrument(Y) = Selected_Instrument
            Setting_English(Y) = Selected_English
            Setting_Spanish(Y) = Selected_Spanish
            Setting_Active(Y) = Selected_Active
            Setting_Voice(Y) = Selected_Voice
            Setting_PC_Volume(Y) = Selected_PC_Volume
            Setting_Organ_Number(Y) = Selected_Organ_Number
            Setting_Organ_Volume_Adjustment(Y) = Selected_Organ_Volume_Adjustment
            Setting_Organ_USB_Port(Y) = Selected_Organ_USB_Port
            Setting_Piano_Number(Y) = Selected_Piano_Number
            Setting_Piano_USB_Port(Y) = Selected_Piano_USB_Port
            Setting_Media(Y) = Selected_Media
            Setting_Coordinator1_Name(Y) = Selected_Coordinator1_Name
            Setting_Coordinator1_Tel(Y) = Selected_Coordinator1_Tel
            Setting_Coordinator1_Email(Y) = Selected_Coordinator1_Email
            Setting_Coordinator2_Name(Y) = Selected_Coordinator2_Name
            Setting_Coordinator2_Tel(Y) = Selected_Coordinator2_Tel
            Setting_Coordinator2_Email(Y) = Selected_Coordinator2_Email
            Setting_Hymnal_1(Y) = Selected_Hymnal_1
            Setting_Hymnal_2(Y) = Selected_Hymnal_2


            'Redisplay the List Box
            Dim List_Input As String
            ListBox1.Items.Clear()
            For X = 1 To Total_Settings
                If Setting_Active(X) = True Then
                    List_Input = Strings.Left(Setting_Name(X) & "                               ", 30) & "    Active"
                Else
                    List_Input = Strings.Left(Setting_Name(X) & "                               ", 30) & "    Inactive"
                End If
                ListBox1.Items.Add(List_Input)
            Next

            ListBox1.SelectedIndex = Y
            Exit Sub

        End If

    End Sub


    ''' <summary>
    ''' Checking English clears Spanish, and the reverse. Clearing one raises the other's handler,
    ''' which does nothing because that box is now unchecked, so the two handlers do not call each
    ''' other in a loop.
    ''' </summary>
    Private Sub English_CheckedChanged(sender As Object, e As EventArgs) Handles English.CheckedChanged
        If English.Checked = True Then
            Spanish.Checked = False
        End If
    End Sub

    Private Sub Spanish_CheckedChanged(sender As Object, e As EventArgs) Handles Spanish.CheckedChanged
        If Spanish.Checked = True Then
            English.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Shows only the controls the chosen instrument code needs and resets their choices.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' -1 comes from the resets in Button1, which rely on this exit.
        If ComboBox1.SelectedIndex = -1 Then Exit Sub
        ' Any code other than "M" selects the first media source.
        If ComboBox1.SelectedItem.ToString <> "M" Then ComboBox4.SelectedIndex = 0
        ' OP shows the organ model, organ volume (reset to 100), piano model, both interface lists
        ' and Button6.
        If ComboBox1.SelectedItem.ToString = "OP" Then
            Label7.Visible = True
            ComboBox2.Visible = True
            ComboBox2.SelectedIndex = -1

            Label9.Visible = True
            Label19.Visible = True
            ComboBox7.Visible = True
            ComboBox7.SelectedIndex = -1

            Label8.Visible = True
            ComboBox3.Visible = True
            ComboBox3.SelectedIndex = -1

            Label10.Visible = True
            TextBox2.Visible = True
            TextBox2.Text = "100"

            Label20.Visible = True
            ComboBox8.Visible = True
            ComboBox8.SelectedIndex = -1

            Button6.Visible = True

        End If

        ' Codes starting with M hide every organ and piano control and Button6.
        If Strings.Left(ComboBox1.SelectedItem.ToString, 1) = "M" Then
            Label7.Visible = False
            ComboBox2.Visible = False

            Label9.Visible = False
            Label19.Visible = False
            ComboBox7.Visible = False

            Label10.Visible = False
            TextBox2.Visible = False

            Label8.Visible = False
            ComboBox3.Visible = False

            Label20.Visible = False
            ComboBox8.Visible = False

            Button6.Visible = False

        End If
        ' O and OM show the organ model and volume (reset to 100) and hide the piano controls and
        ' both interface lists.
        If ComboBox1.SelectedItem.ToString = "O" Or ComboBox1.SelectedItem.ToString = "OM" Then
            Label7.Visible = True
            ComboBox2.Visible = True
            ComboBox2.SelectedIndex = -1

            Label9.Visible = True

            ComboBox7.Visible = False
            ComboBox7.SelectedIndex = -1

            Label10.Visible = True
            TextBox2.Visible = True
            TextBox2.Text = "100"

            Label8.Visible = False
            ComboBox3.Visible = False
            Label20.Visible = False
            ComboBox8.Visible = False

            Button6.Visible = False

        End If
        ' P and PM show only the piano model.
        If ComboBox1.SelectedItem.ToString = "P" Or ComboBox1.SelectedItem.ToString = "PM" Then
            Label7.Visible = False
            ComboBox2.Visible = False

            Label9.Visible = False
            Label19.Visible = False
            ComboBox7.Visible = False

            Label10.Visible = False
            TextBox2.Visible = False

            Label8.Visible = True
            ComboBox3.Visible = True
            ComboBox3.SelectedIndex = -1

            Label20.Visible = False
            ComboBox8.Visible = False
            ComboBox8.SelectedIndex = -1

            Button6.Visible = False

        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex = -1 Then Exit Sub

        'Find Config_Number
        X = 1
        While Config_Organ_Name(X) <> ComboBox2.Text
            X = X + 1
        End While
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.SelectedIndex = -1 Then Exit Sub

        'Find Config_Number
        X = 1
        While Config_Piano_Name(X) <> ComboBox3.Text
            X = X + 1
        End While
    End Sub

    ''' <summary>
    ''' Collects the names of MIDI output devices and opens USB_Links with Add_Source set to 1. If
    ''' there are no devices, it shows a message and closes this form instead.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim Channel_Counter As Integer = 0
        Dim lpCaps As MIDIOUTCAPS
        Dim uDeviceID As Integer
        Dim mmr As Integer
        lpCaps = Nothing
        uDeviceID = 0
        Dim uSize As Integer
        Dim NumDevs As Integer = midiOutGetNumDevs
        If NumDevs = 0 Then
            MsgBox("MIDI player not connected")
            Me.Close()
            Exit Sub
        End If

        'For each MIDI device in system, get its capabilities...
        For uDeviceID = 0 To NumDevs - 1
            ' The size of the marshalled record is passed so the call writes no more than the
            ' buffer holds.
            uSize = Runtime.InteropServices.Marshal.SizeOf(lpCaps)
            mmr = midiOutGetDevCaps(uDeviceID, lpCaps, uSize)
            ' A nonzero result is an error code. It is shown and the scan stops, but names
            ' gathered before it are kept and USB_Links still opens.
            If mmr <> 0 Then
                MsgBox("midiOutGetDevCaps Error: " & mmr)
                'Get out if there's been an error
                Exit For
            Else
                ' One fixed synthesizer name is left out, so only the other devices are stored,
                ' from slot 1.
                If lpCaps.szPname <> "Microsoft GS Wavetable Synth" Then
                    Channel_Counter = Channel_Counter + 1
                    MIDI_Channel_Name(Channel_Counter) = lpCaps.szPname

                End If

            End If
        Next
        ' Counts only the stored names, not every device reported.
        Total_MIDI_Channels = Channel_Counter


        Add_Source = 1
        USB_Links.Show()

    End Sub

    ''' <summary>
    ''' For the "MP3" or "Andrd/iPhn" source, picks the first instrument in ComboBox1 and hides the
    ''' PC volume controls; any other source, including no choice, shows them.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.Text = "MP3" Or ComboBox4.Text = "Andrd/iPhn" Then
            ComboBox1.SelectedIndex = 0
            Label21.Visible = False
            Label22.Visible = False
            PC_Volume.Visible = False
        Else
            Label21.Visible = True
            Label22.Visible = True
            PC_Volume.Visible = True
        End If
    End Sub

    Public Const MAXSYX As Integer = 61000
    ''' <summary>
    ''' MAXPNAMELEN is the length szPname is marshalled with, so device names come back from a
    ''' 32-character buffer.
    ''' </summary>
    Public Const MAXPNAMELEN As Short = 32

    Public Structure MIDIHDR
        Dim lpData As Integer
        Dim dwBufferLength As Integer
        Dim dwBytesRecorded As Integer
        Dim dwUser As Integer
        Dim dwFlags As Integer
        Dim lpNext As Integer
        Dim Reserved As Integer
        Dim dwOffset As Integer
        Dim dwReserved1 As Integer
        Dim dwReserved2 As Integer
        Dim dwReserved3 As Integer
        Dim dwReserved4 As Integer
    End Structure

    Public Structure MIDIHDRPOOL
        Dim ptr As IntPtr
        Dim hdr As MIDIHDR
    End Structure

    Public SYXSIZE As Integer = 138
    Public NUMHDRS As Integer = 99
    Public MHdrs() As MIDIHDRPOOL

    Public Structure SYXIN
        Dim SyxData() As Byte ' MIDI System Exclusive data
        Dim MyHdr As Integer
    End Structure
    Public mHdrData() As SYXIN
    Public SyxString() As Byte
End Class
