Imports System.Data.SqlClient

''' <summary>
''' For masters only: lists every parish; the one picked is the parish the menus and admin screens
''' work on.
''' </summary>
Public Class Master_Menu
    Public Parish_ID As Integer
    Public Parish_Name As String
    ''' <summary>
    ''' Parish_IDs(i) is the parish shown as ListBox1 item i.
    ''' </summary>
    Dim Parish_IDs As New List(Of Integer)
    Dim Conn_String As String
    Dim MyConnection As New SqlConnection
    Dim StrSql As String
    Dim dr As SqlDataReader
    Dim cmd As SqlCommand

    Private Sub Master_Menu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Conn_String = "Data Source=sqlserver.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()

        StrSql = "SELECT Parish_ID, Parish_Name From Parish_Master Order By Parish_Name;"
        cmd = New SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader
            While dr.Read()
                Parish_IDs.Add(dr.Item("Parish_ID"))
                ListBox1.Items.Add(dr.Item("Parish_Name"))
            End While
        Catch excpt As IO.IOException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        MyConnection.Close()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex = -1 Then Exit Sub
        Parish_ID = Parish_IDs(ListBox1.SelectedIndex)
        Parish_Name = ListBox1.SelectedItem.ToString
    End Sub

    ''' <summary>
    ''' The main menu reads its parish when it loads, so the one left from an earlier parish is
    ''' dropped first.
    ''' </summary>
    Private Sub BtnMain_Menu_Click(sender As Object, e As EventArgs) Handles btnMain_Menu.Click
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("Please select a parish")
            Exit Sub
        End If
        Show_Main_Menu()
        Me.Hide()
    End Sub

    Protected Overridable Sub Show_Main_Menu()
        My.Forms.Main_Menu = Nothing
        Main_Menu.Show()
    End Sub

    Private Sub BtnAdmin_Click(sender As Object, e As EventArgs) Handles btnAdmin.Click
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("Please select a parish")
            Exit Sub
        End If
        Admin_Menu.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Closes the login form and ends the application.
    ''' </summary>
    Private Sub BtnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        Close_Login()
        Me.Close()
        End
    End Sub

    Protected Overridable Sub Close_Login()
        Login.Close()
    End Sub
End Class
