Imports System.Data.SqlClient

''' <summary>
''' Looks the member up by member number and password and goes on to the master's or the member's
''' menu. The other forms read the member's fields from here.
''' </summary>
Public Class Login
    ''' <summary>
    ''' These public fields are what other forms read after login, through the Login form, so they
    ''' stay valid only while that form instance lives.
    ''' </summary>
    Public Master_Status As Boolean
    Public Member_Number As Integer
    Public Parish_ID As Integer
    Public Parish_Name As String
    Public Demo As Boolean
    Dim Conn_String As String
    Dim MyConnection As New SqlConnection
    Dim StrSql As String
    Dim dr As SqlDataReader
    Dim cmd As SqlCommand

    Private Sub BtnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Dim Found As Boolean = False
        ' An empty member number or password stops the login before any database work.
        If TextBox1.Text = "" Then
            MsgBox("Please enter your member number")
            Exit Sub
        End If
        If TextBox2.Text = "" Then
            MsgBox("Please enter your password")
            Exit Sub
        End If
        Conn_String = "Data Source=sqlserver.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()

        StrSql = "SELECT Member_Profile.Member_Number, Member_Profile.Parish_ID, Member_Profile.Master, Member_Profile.Demo, Parish_Master.Parish_Name "
        StrSql += "FROM Member_Profile INNER JOIN Parish_Master ON Member_Profile.Parish_ID = Parish_Master.Parish_ID "
        StrSql += "WHERE Member_Profile.Member_Number = @Member_Number AND Member_Profile.Password = @Password;"
        cmd = New SqlCommand(StrSql, MyConnection)
        ' The member number is passed as the text typed, not as a number.
        cmd.Parameters.AddWithValue("@Member_Number", TextBox1.Text)
        cmd.Parameters.AddWithValue("@Password", TextBox2.Text)
        Try
            dr = cmd.ExecuteReader
            ' Found becomes True only if a row comes back. If several rows match, the values from
            ' the last one are kept.
            While dr.Read()
                Found = True
                Member_Number = dr.Item("Member_Number")
                Parish_ID = dr.Item("Parish_ID")
                Parish_Name = dr.Item("Parish_Name")
                ' Only the value 1 makes a master or a demo member.
                Master_Status = dr.Item("Master") = 1
                Demo = dr.Item("Demo") = 1
            End While
        Catch excpt As IO.IOException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        MyConnection.Close()

        If Not Found Then
            MsgBox("The member number or password is wrong")
            Exit Sub
        End If
        ' Show_Menu is overridable, and Practice_Login sends users to the practice menus instead.
        ' The form is hidden rather than closed so its fields stay readable.
        Show_Menu()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' A master picks a parish first; a member goes straight to the parish's menu.
    ''' </summary>
    Protected Overridable Sub Show_Menu()
        If Master_Status Then
            Master_Menu.Show()
        Else
            Main_Menu.Show()
        End If
    End Sub

    Private Sub BtnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        ' Quitting goes back to Starting_Menu and closes this form.
        Starting_Menu.Show()
        Me.Close()
    End Sub
End Class
