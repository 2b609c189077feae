Imports System.Data.SqlClient

''' <summary>
''' The songs of the setting picked in Practice_Main_Menu, in event order; Play plays the song's
''' recording from the parish's music store.
''' </summary>
Public Class Practice_Play_Selection
    ''' <summary>
    ''' File_Names(i) is the File_Name of ListBox1 item i.
    ''' </summary>
    Dim File_Names As New List(Of String)
    Dim Conn_String As String
    Dim MyConnection As New SqlConnection
    Dim StrSql As String
    Dim dr As SqlDataReader
    Dim cmd As SqlCommand

    Private Sub Practice_Play_Selection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = Practice_Main_Menu.Parish_Name
        Label2.Text = Practice_Main_Menu.Selected_Liturgy_Name
        Conn_String = "Data Source=sql.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()

        ' The query Practice_Main_Menu counts the songs with.
        StrSql = "Select Song_List.Church_Setting_ID, Song_List.Event, Song_List.Song, Song_List.Setting, Song_List.Transposition, Song_List.Speed, Song_List.File_Name, Event_Master.Event_Sequence "
        StrSql = StrSql + "From Event_Master INNER Join Song_List On Event_Master.Event_Name = Song_List.Event "
        StrSql = StrSql + "WHERE (Song_List.Church_Setting_ID = @Church_Setting_ID) And (Event_Master.Denom" + Microsoft.VisualBasic.Right(Str(Practice_Main_Menu.Denomination), 1) + " = 1) "
        StrSql = StrSql + "Order By Event_Master.Event_Sequence;"
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Church_Setting_ID", Practice_Login.Selected_Liturgy_Number)
        Try
            dr = cmd.ExecuteReader()
            While dr.Read
                ListBox1.Items.Add(dr.Item("Event") & ":  " & dr.Item("Song"))
                File_Names.Add(dr.Item("File_Name"))
            End While
        Catch ex As System.IO.IOException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        MyConnection.Close()
    End Sub

    ''' <summary>
    ''' The recording is the song's file as .mp3 (as the runtime screen's MP3-only box turns it),
    ''' beside the parish pictures' folder, with spaces as "+".
    ''' </summary>
    Private Sub BtnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        Dim Song_File As String
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("Please select a song")
            Exit Sub
        End If
        Song_File = File_Names(ListBox1.SelectedIndex)
        Song_File = Strings.Left(Song_File, (Len(Song_File) - 2)) + "p3"
        AxWindowsMediaPlayer1.URL = "https://s3.us-east-2.amazonaws.com/quabetro-bucket/Church_Music/" + Song_File.Replace(" ", "+")
    End Sub

    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        AxWindowsMediaPlayer1.close()
    End Sub

    Private Sub BtnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        AxWindowsMediaPlayer1.close()
        Practice_Main_Menu.Show()
        Me.Close()
    End Sub
End Class
