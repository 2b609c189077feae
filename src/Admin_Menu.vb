' Runs the admin menu form. On load it opens a SQL Server connection, looks up a parish name and
' shows it, and reveals the parish buttons for master users. Each other button opens another form
' and hides this one. Quit returns to the menu that matches Login.Master_Status.
Imports System.Data.SqlClient

Public Class Admin_Menu
    Private Parish_Name As String
    Private File_Name As String
    Private Conn_String As String
    Dim MyConnection As New SqlConnection
    Dim StrSql As String
    Dim dr As SqlDataReader
    Dim cmd As SqlCommand

    ''' <summary>
    ''' The query and its parameter are both chosen by Login.Master_Status, so the two If blocks
    ''' must stay in step. Master users look up by Master_Menu.Parish_ID, and others by
    ''' Login.Member_Number through the Member_Profile join.
    ''' </summary>
    Private Sub Admin_Menu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        File_Name = System.Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + "\Dropbox\Church Music\agenda\Song_list.accdb"
        Conn_String = "Data Source=db-server.example;Initial Catalog=quabetro;User ID=<user-id>;Password=<password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()
        If Login.Master_Status Then
            StrSql = "SELECT Parish_ID, Parish_Name, City, State, Picture_File "
            StrSql += "From Parish_Master "
            StrSql += "Where Parish_Master.Parish_ID = @Parish_ID;"
        Else
            StrSql = "SELECT Member_Profile.Member_Number, Parish_Master.Parish_Name, Parish_Master.City, Parish_Master.State, Parish_Master.Picture_File "
            StrSql += "FROM Parish_Master INNER JOIN Member_Profile ON Parish_Master.Parish_ID = Member_Profile.Parish_ID "
            StrSql += "WHERE Member_Profile.Member_Number = @Member_Number;"
        End If
        cmd = New SqlCommand(StrSql, MyConnection)
        If Login.Master_Status Then
            cmd.Parameters.AddWithValue("@Parish_ID", Master_Menu.Parish_ID)
        Else
            cmd.Parameters.AddWithValue("@Member_Number", Login.Member_Number)
        End If
        Try
            dr = cmd.ExecuteReader
            ' Each row overwrites the label, so if several rows come back, the last name read is
            ' shown. With no rows, Label2 keeps its current text.
            While dr.Read()
                Parish_Name = dr.Item("Parish_Name")
                Label2.Text = Parish_Name
            End While
        Catch excpt As SqlException
            ' On a SQL error the message is shown and End stops the whole application, so the
            ' Close calls below never run.
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        dr.Close()
        MyConnection.Close()

        ' The field is then replaced with Main_Menu's value, so the name read above reaches only
        ' the label.
        Parish_Name = Main_Menu.Parish_Name
        ' Non-master users keep the designer visibility of the parish add and edit buttons.
        If Login.Master_Status Then
            Button1.Visible = True
            Button2.Visible = True
        End If

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Add_A_Member.Show()
        Me.Hide()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Edit_A_Member.Show()
        Me.Hide()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Add_A_Setting.Show()
        Me.Hide()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Edit_A_Setting.Show()
        Me.Hide()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Add_A_Parish.Show()
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Edit_A_Parish.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Quit closes this form rather than hiding it and returns to the menu for the user's status.
    ''' </summary>
    Private Sub BtnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        If Login.Master_Status Then
            Master_Menu.Show()
        Else
            Main_Menu.Show()
        End If
        Me.Close()
    End Sub
End Class
