' Lets the user choose which of the denomination's events belong to the current liturgy, and saves
' that choice to the database. On load it reads the events into arrays indexed from 1. It marks
' the ones already listed for the liturgy, copies their stored defaults, and then fills ListBox1
' with unselected events and ListBox2 with selected ones. Clicking an entry in either list flips
' its flag in Events_Selected and rebuilds both lists. Saving replaces the liturgy's
' Default_Listing and Song_List rows inside one transaction. All handlers share the module-level
' arrays, the counter X and the connection.
Imports System.Data.SqlClient
Imports System.IO

Public Class Event_Selector
    ''' <summary>
    ''' Event names in Event_Sequence order at indexes 1 to Total_Events; index 0 is never filled,
    ''' and the matching walk in Load starts from it.
    ''' </summary>
    Dim Events_Master(100) As String
    ''' <summary>
    ''' True for each event shown in ListBox2 and saved; it parallels Events_Master index by index.
    ''' </summary>
    Dim Events_Selected(100) As Boolean
    ''' <summary>
    ''' Stored defaults per event index, filled on load only for listings that have a Default_Song;
    ''' an empty entry makes the save write a bare row.
    ''' </summary>
    Dim Default_Song(100) As String
    Dim Default_Setting(100) As String
    Dim Default_length(100) As Object
    Dim Default_Transposition(100) As Integer
    Dim Default_Speed(100) As Integer
    Dim Default_File_Name(100) As String
    Dim Total_Default_Songs As Integer
    ''' <summary>
    ''' Shared loop counter reused by every handler; its value carries nothing from one call to the
    ''' next.
    ''' </summary>
    Dim X As Integer
    Dim Y As Integer
    Dim Total_Events As Integer
    Dim Selected_Events As Integer
    Dim File_Name As String
    Dim Conn_String As String
    Dim MyConnection As New SqlConnection
    Dim StrSql As String
    Dim dr As SqlDataReader
    Dim cmd As SqlCommand

    Private Sub Event_Selector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = Main_Menu.Parish_Name
        Event_Name.Text = Main_Menu.Selected_Liturgy_Name
        Conn_String = "Data Source=sqlserver.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()

        StrSql = "Select Event_Sequence, Event_Name, Denom0, Denom1, Denom2, Denom3, Denom4 "
        StrSql = StrSql & "From Event_Master "
        ' The Denomination value chooses which DenomN column filters the events; a column name
        ' cannot be bound as a parameter, so it is joined into the text.
        StrSql = StrSql & "Where Denom" & Main_Menu.Denomination & " = 1 "
        StrSql = StrSql & "Order By Event_Sequence;"
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader()
            X = 0
            Do While dr.Read()
                ' Names start at index 1, so after the loop X equals the row count: 12 rows fill
                ' indexes 1 to 12 and give Total_Events = 12.
                Events_Master(X + 1) = dr("Event_Name")
                X = X + 1
            Loop
        Catch ex As SqlException
            ' On a database error the message is shown and End stops the whole application, not
            ' just this form.
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        dr.Close()
        Total_Events = X

        StrSql = "Select Event_Master.Event_Sequence, Event_Master.Event_Name, Event_Master.Denom0, Event_Master.Denom1, Event_Master.Denom2, Event_Master.Denom3, Event_Master.Denom4, "
        StrSql = StrSql & "Default_Listing.Church_Setting_ID, Default_Listing.Default_Song, Default_Listing.Default_Setting, Default_Length, Default_Transposition, Default_Speed, Default_File_Name "
        StrSql = StrSql & "From Event_Master INNER Join Default_Listing On Event_Master.Event_Name = Default_Listing.Event "
        StrSql = StrSql & "Where Default_Listing.Church_Setting_ID = @Church_Setting_ID AND Event_Master.Denom" & Main_Menu.Denomination & "=1 "
        StrSql = StrSql & "Order By Event_Master.Event_Sequence;"
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Church_Setting_ID", Main_Menu.Selected_Liturgy_Number)
        Try
            dr = cmd.ExecuteReader()

            ' Both queries sort by Event_Sequence, so X only moves forward. For each joined row it
            ' advances through Events_Master until the names match, marking each skipped event
            ' unselected. For example, listings for events 2 and 5 mark 1 false, 2 true, 3 and 4
            ' false and 5 true.
            X = 0
            If dr.HasRows Then
                Do While dr.Read()
                    Do Until Events_Master(X) = dr("Event_Name")
                        X = X + 1
                        Events_Selected(X) = False
                    Loop
                    Events_Selected(X) = True
                    ' A listing with no Default_Song still marks its event selected, but its
                    ' default arrays stay empty.
                    If dr("Default_Song") Is DBNull.Value Then Continue Do

                    Default_Song(X) = dr("Default_Song")
                    Default_Setting(X) = dr("Default_Setting")
                    Default_length(X) = dr("Default_Length")
                    Default_Transposition(X) = dr("Default_Transposition")
                    Default_Speed(X) = dr("Default_Speed")
                    Default_File_Name(X) = dr("Default_File_Name")

                Loop
            End If
        Catch ex As SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try

        ' Events after the last listed one were never reached by the walk and keep the default
        ' False, so they land in ListBox1.
        For X = 1 To Total_Events
            If Events_Selected(X) = False Then
                ListBox1.Items.Add(Events_Master(X))
            Else
                ListBox2.Items.Add(Events_Master(X))
            End If
        Next
        dr.Close()
        MyConnection.Close()
    End Sub

    Private Sub BtnSave_and_Close_Click(sender As Object, e As EventArgs) Handles btnSave_and_Close.Click
        Dim Dialog_Result As DialogResult
        ' Demo users can view and rearrange the selection but cannot save it.
        If Login.Demo = True Then
            MsgBox("Cannot access in demo mode")
            Exit Sub
        End If
        Selected_Events = 0
        For X = 1 To Total_Events
            If Events_Selected(X) = True Then Selected_Events = Selected_Events + 1
        Next
        ' The count is checked before anything is written: 25 selected events pass, 26 are refused
        ' and the form stays open.
        If Selected_Events > 25 Then
            MsgBox("More than 25 events selected.  Reduce the selection to 25 or less.")
            Exit Sub
        End If
        ' Choosing No writes nothing and returns to the menu that matches the login.
        Dialog_Result = MsgBox("Warning - This will keep your Default songs but delete all other songs.  Proceed?", MsgBoxStyle.YesNo)
        If Dialog_Result = DialogResult.No Then
            If Login.Master_Status = True Then
                Master_Menu.Show()
            Else
                Main_Menu.Show()
            End If
            Me.Close()
        Else
            File_Name = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Dropbox\Church Music\agenda\Song_list.accdb"
            Conn_String = "Data Source=sqlserver.example;Initial Catalog=quabeTro;User ID=<db-user>;Password=<db-password>"
            MyConnection.ConnectionString = Conn_String
            MyConnection.Open()
            ' The deletes and inserts are one transaction: a failure part way keeps the old rows, and
            ' Finally closes the connection, so the next save can open it again.
            Dim Save_Transaction As SqlTransaction = MyConnection.BeginTransaction()
            Try
                ' Every row for this liturgy in both tables is removed, as the warning says; the
                ' defaults survive only because they are re-inserted below from the arrays read on
                ' load.
                StrSql = "DELETE From Default_Listing Where Church_Setting_ID = @Church_Setting_ID;"
                cmd = New SqlCommand(StrSql, MyConnection, Save_Transaction)
                cmd.Parameters.AddWithValue("@Church_Setting_ID", Main_Menu.Selected_Liturgy_Number)
                cmd.ExecuteNonQuery()
                StrSql = "DELETE From Song_List Where Church_Setting_ID = @Church_Setting_ID;"
                cmd = New SqlCommand(StrSql, MyConnection, Save_Transaction)
                cmd.Parameters.AddWithValue("@Church_Setting_ID", Main_Menu.Selected_Liturgy_Number)
                cmd.ExecuteNonQuery()

                For X = 1 To Total_Events
                    If Events_Selected(X) = True Then
                        Try

                            ' Default_Song holds Nothing for events added in this session or
                            ' listed without a song. VB compares Nothing as equal to an empty
                            ' string, so those events get a row with only the liturgy ID and event
                            ' name.
                            If Not Default_Song(X) = "" Then

                                StrSql = "INSERT INTO Default_Listing (Church_Setting_ID, Event, Default_Song, Default_Setting, Default_Length, Default_Transposition, Default_Speed, Default_File_Name ) "
                                StrSql = StrSql & "Values(@Church_Setting_ID, @Event, @Default_Song, @Default_Setting, @Default_Length, @Default_Transposition, @Default_Speed, @Default_File_Name);"
                                cmd = New SqlCommand(StrSql, MyConnection, Save_Transaction)
                                cmd.Parameters.AddWithValue("@Church_Setting_ID", Main_Menu.Selected_Liturgy_Number)
                                cmd.Parameters.AddWithValue("@Event", Events_Master(X))
                                cmd.Parameters.AddWithValue("@Default_Song", Default_Song(X))
                                cmd.Parameters.AddWithValue("@Default_Setting", Default_Setting(X))
                                ' Default_length is an Object, so the value read on load is passed
                                ' back with its original database type.
                                cmd.Parameters.AddWithValue("@Default_Length", Default_length(X))
                                cmd.Parameters.AddWithValue("@Default_Transposition", Default_Transposition(X))
                                cmd.Parameters.AddWithValue("@Default_Speed", Default_Speed(X))
                                cmd.Parameters.AddWithValue("@Default_File_Name", Default_File_Name(X))

                            Else

                                StrSql = "INSERT INTO Default_Listing (Church_Setting_ID, Event ) "
                                StrSql = StrSql & "Values(@Church_Setting_ID, @Event);"
                                cmd = New SqlCommand(StrSql, MyConnection, Save_Transaction)
                                cmd.Parameters.AddWithValue("@Church_Setting_ID", Main_Menu.Selected_Liturgy_Number)
                                cmd.Parameters.AddWithValue("@Event", Events_Master(X))
                            End If
                            cmd.ExecuteNonQuery()
                        Catch ex As SqlException
                            ' End terminates the application from inside the transaction, before
                            ' Commit is reached.
                            Me.Cursor = Cursors.Default
                            MsgBox("Problem reading data file - notify administrator")
                            End
                        End Try
                    End If
                Next
                Save_Transaction.Commit()
            Finally
                MyConnection.Close()
            End Try
            MsgBox("Update Completed")
            If Login.Master_Status = True Then
                Master_Menu.Show()
            Else
                Main_Menu.Show()
            End If
            Me.Close()
        End If
    End Sub


    Private Sub BtnClose_No_Save_Click(sender As Object, e As EventArgs) Handles btnClose_No_Save.Click
        ' Returns to Main_Menu whatever the Master_Status; list changes are dropped because
        ' nothing was written.
        Main_Menu.Show()
        Me.Close()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim Selected_Event As String
        ' The guard skips events raised with no item selected, such as when the lists are cleared
        ' below.
        If ListBox1.SelectedIndex = -1 Then Exit Sub
        Selected_Event = ListBox1.SelectedItem.ToString
        ' Only the flag changes; the event's default arrays keep their loaded values, so moving it
        ' out and back again restores its defaults on save.
        For X = 1 To Total_Events
            If Selected_Event = Events_Master(X) Then
                Events_Selected(X) = True
                Exit For
            End If
        Next
        ' Both lists are rebuilt from the arrays, so each keeps Event_Sequence order instead of
        ' appending the moved item at the end.
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        For X = 1 To Total_Events
            If Events_Selected(X) = False Then
                ListBox1.Items.Add(Events_Master(X))
            Else
                ListBox2.Items.Add(Events_Master(X))
            End If
        Next

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        Dim Selected_Event As String
        ' This mirrors ListBox1's handler: clicking a selected event clears its flag and moves it
        ' back to ListBox1.
        If ListBox2.SelectedIndex = -1 Then Exit Sub
        Selected_Event = ListBox2.SelectedItem.ToString
        For X = 1 To Total_Events
            If Selected_Event = Events_Master(X) Then
                Events_Selected(X) = False
                Exit For
            End If
        Next
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        For X = 1 To Total_Events
            If Events_Selected(X) = False Then
                ListBox1.Items.Add(Events_Master(X))
            Else
                ListBox2.Items.Add(Events_Master(X))
            End If
        Next
    End Sub

End Class
