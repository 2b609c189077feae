' Builds the practice menu for one parish. On load it reads the parish's name, denomination and
' picture, then lists the active church settings the user may choose. Choosing one stores its
' Church_Setting_ID in Practice_Login.Selected_Liturgy_Number. The play button then counts that
' setting's songs for the parish's denomination and opens Practice_Play_Selection. Every handler
' reuses the one connection, command and reader, opening and closing the connection itself.
' Practice_Login.Master_Status chooses between master (parish-wide) and member queries throughout.
Imports System.Data.SqlClient
Imports iMobileDevice.Plist
Imports iMobileDevice.Lockdown
Imports System.IO.Ports
Imports NAudio.Wave
Imports Amazon.S3
Imports Amazon.S3.Model

Public Class Practice_Main_Menu
    Public Parish_Name As String
    Public Picture_Name As String
    Public Liturgies As Int16
    Public Selected_Liturgy_Name As String
    Dim Parish_ID As Double
    Public Denomination As Integer
    ''' <summary>
    ''' Declared without a type, so it is an Object; BtnPlay_Music_Click sets it to the song count
    ''' just before opening Practice_Play_Selection.
    ''' </summary>
    Public No_of_Songs
    Dim File_Name As String
    Dim Conn_String As String
    Dim MyConnection As New SqlConnection
    ''' <summary>
    ''' Each handler replaces this command with a new SqlCommand for its own query before running
    ''' it.
    ''' </summary>
    Dim cmd As New SqlCommand(StrSql, MyConnection)
    Dim StrSql As String
    Dim dr As SqlDataReader

    Private Sub Practice_Main_Menu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim Version As String = My.Application.Info.Version.ToString
        Label1.Text = "QuabeTro Practice  Ver. " + Microsoft.VisualBasic.Left(Version, Microsoft.VisualBasic.Len(Version) - 2)

        'get the Parish_ID for the member
        Conn_String = "Data Source=sql.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()

        ' Master users work on the parish picked in the master menu, while members use the parish
        ' recorded at login.
        If Practice_Login.Master_Status = True Then
            Parish_ID = Practice_Master_Menu.Parish_ID
        Else
            Parish_ID = Practice_Login.Parish_ID
        End If

        'Get the Parish Name and Denomination
        StrSql = "SELECT Parish_ID, Parish_Name, Denomination, City, State, Picture_File "
        StrSql = StrSql + "From Parish_Master "
        StrSql = StrSql + "Where Parish_Master.Parish_ID = " & Parish_ID & ";"
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader()
            While dr.Read
                Parish_Name = dr.Item("Parish_Name")
                Denomination = dr.Item("Denomination")
                Label2.Text = Parish_Name
                Picture_Name = dr.Item("Picture_File")
                ' Spaces become "+" so the file name can sit in the picture URL, for example "St
                ' Mary.jpg" becomes "St+Mary.jpg".
                Picture_Name = Picture_Name.Replace(" ", "+")
                Picture_Name = "https://s3.us-east-2.amazonaws.com/quabetro-bucket/Church_Music/Pictures/" + Picture_Name
                ' If several rows came back, the last row's name, denomination and picture are the
                ' ones kept.
                PictureBox1.ImageLocation = Picture_Name
            End While
        Catch ex As System.IO.IOException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        ' The reader must be closed before the next ExecuteReader on this connection, or the
        ' second query would fail because a reader is still open.
        dr.Close()

        ' get the Settings for the Parish_ID = Member.Parish_ID
        If Practice_Login.Master_Status = True Then
            'Master 
            StrSql = "SELECT Parish_ID, Church_Setting_ID, Church_Setting_Descrip, Instrument, Active, Organ_Number, Organ_Volume, Piano_Number "
            StrSql = StrSql + "FROM Church_Setting "
            StrSql = StrSql + "WHERE Parish_ID= " & Parish_ID & " And Church_Setting.Active = 1 "
            StrSql = StrSql + "Order By Church_Setting.Sort_Order;"
            Debug.Print(StrSql)
        Else
            'Member
            StrSql = "SELECT Church_Setting.Church_Setting_Descrip, Instrument, Active, Organ_Number, Organ_Volume, Piano_Number "
            StrSql = StrSql + "From Member_Access INNER Join Church_Setting On Member_Access.Church_Setting_ID = Church_Setting.Church_Setting_ID "
            ' Members only see the settings granted to their member number through Member_Access.
            StrSql = StrSql + "Where Member_Access.Member_Number = " & Practice_Login.Member_Number & " And Church_Setting.Active = 1 "
            StrSql = StrSql + "Order By Church_Setting.Sort_Order;"
        End If

        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader()
            While dr.Read
                If dr.Item("Active") = 1 Then
                    ListBox1.Items.Add(dr.Item("Church_Setting_Descrip"))
                End If
            End While
        Catch ex As System.IO.IOException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        MyConnection.Close()

        ' With a single setting, selecting it here raises SelectedIndexChanged, which fills
        ' Selected_Liturgy_Number without a click. The connection is already closed at this point,
        ' so that handler can open it again.
        If ListBox1.Items.Count = 1 Then
            ListBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' The index is -1 when the selection is cleared, and then there is nothing to look up.
        If ListBox1.SelectedIndex = -1 Then
            Exit Sub
        End If
        Selected_Liturgy_Name = ListBox1.SelectedItem.ToString
        Conn_String = "Data Source=sql.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()

        StrSql = "Select Church_Setting_ID "
        If Practice_Login.Master_Status = True Then
            StrSql = StrSql + "From Church_Setting "
            StrSql = StrSql + "Where Church_Setting.Parish_ID = " & Practice_Master_Menu.Parish_ID & " And Church_Setting.Church_Setting_Descrip = @Descrip;"
        Else
            ' For members, the setting is matched by its description within the member's own
            ' parish. If several rows match, the last ID read wins.
            StrSql = StrSql + "From Member_Profile INNER Join Church_Setting On Member_Profile.Parish_ID = Church_Setting.Parish_ID "
            StrSql = StrSql + "Where Member_Profile.Member_Number = " & Practice_Login.Member_Number & " And Church_Setting.Church_Setting_Descrip = @Descrip;"
        End If

        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Descrip", Selected_Liturgy_Name)
        Try
            dr = cmd.ExecuteReader()
            While dr.Read
                Practice_Login.Selected_Liturgy_Number = dr.Item("Church_Setting_ID")
            End While
        Catch ex As System.IO.IOException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        MyConnection.Close()

    End Sub

    Private Sub BtnPlay_Music_Click(sender As Object, e As EventArgs) Handles btnPlay_Music.Click
        Dim Counter As Integer
        ' Selected_Liturgy_Name is Nothing until a setting is chosen, and VB treats Nothing = ""
        ' as True, so this also catches that case.
        If Selected_Liturgy_Name = "" Then
            MsgBox("Please select the Liturgy that applies")
            Exit Sub
        End If
        '  Determine the number of Songs in this Church_Setting and Event
        Conn_String = "Data Source=sql.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()


        ' Selection: Song, Event, Church Setting: Eucharist, Denomination: Denom1 = 1
        StrSql = "Select Song_List.Church_Setting_ID, Song_List.Event, Song_List.Song, Song_List.Setting, Song_List.Transposition, Song_List.Speed, Song_List.File_Name, Event_Master.Event_Sequence "
        StrSql = StrSql + "From Event_Master INNER Join Song_List On Event_Master.Event_Name = Song_List.Event "
        ' Str puts a leading space before the number, and Right keeps only the last character. So
        ' Denomination 3 gives column Denom3, and 12 would give Denom2.
        StrSql = StrSql + "WHERE (Song_List.Church_Setting_ID = " & Practice_Login.Selected_Liturgy_Number & ") And (Event_Master.Denom" + Microsoft.VisualBasic.Right(Str(Denomination), 1) + " = 1) "
        StrSql = StrSql + "Order By Event_Master.Event_Sequence;"
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader()
            Counter = 0
            While dr.Read
                Counter = Counter + 1
                ' The menu hides only once a matching song row is read. With no rows it stays
                ' visible, while the play form still opens.
                Me.Hide()
            End While
        Catch ex As System.IO.IOException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        dr.Close()
        MyConnection.Close()
        ' The count is stored before the play form opens, so the form has it when it shows.
        No_of_Songs = Counter
        Practice_Play_Selection.Show()

    End Sub

    Private Sub BtnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        ' Master users go back to the master menu. Members close the login form and End stops the
        ' whole application.
        If Practice_Login.Master_Status = True Then
            Practice_Master_Menu.Show()
            Me.Close()
        Else
            Practice_Login.Close()
            Me.Close()
            End
        End If
    End Sub

End Class
