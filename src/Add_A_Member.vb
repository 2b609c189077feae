Imports System.Data.SqlClient

''' <summary>
''' A new member of the admin's parish: name, password and the service settings ticked for
''' Member_Access. Edit_A_Member changes a member on the same screen.
''' </summary>
Public Class Add_A_Member
    Protected Parish_ID As Integer
    ''' <summary>
    ''' Setting_IDs(i) is the Church_Setting_ID of CheckedListBox1 item i.
    ''' </summary>
    Protected Setting_IDs As New List(Of Integer)
    Protected Conn_String As String
    Protected MyConnection As New SqlConnection
    Protected StrSql As String
    Protected dr As SqlDataReader
    Protected cmd As SqlCommand

    Private Sub Add_A_Member_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A master works on whichever parish Master_Menu has picked, and anyone else works on the
        ' parish they logged into. That parish is used for every query and insert on this screen.
        If Login.Master_Status Then
            Parish_ID = Master_Menu.Parish_ID
            Label2.Text = Master_Menu.Parish_Name
        Else
            Parish_ID = Login.Parish_ID
            Label2.Text = Login.Parish_Name
        End If
        Conn_String = "Data Source=sqlserver.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        ' The same SqlConnection object is opened and closed around each action, so its
        ' ConnectionString is set again before each Open, as in BtnSave_Click.
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()
        StrSql = "Select Church_Setting_ID, Church_Setting_Descrip From Church_Setting Where Parish_ID = @Parish_ID Order By Sort_Order;"
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Parish_ID", Parish_ID)
        dr = cmd.ExecuteReader
        ' Setting_IDs and CheckedListBox1 are filled in the same loop, so position i in one always
        ' matches position i in the other. Save_Access and Edit_A_Member depend on that pairing,
        ' and Sort_Order fixes the order of both.
        While dr.Read
            Setting_IDs.Add(dr("Church_Setting_ID"))
            CheckedListBox1.Items.Add(dr("Church_Setting_Descrip"))
        End While
        MyConnection.Close()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' An empty name or password stops the save before the connection is opened.
        If TextBox1.Text = "" Then
            MsgBox("Please enter the member's name")
            Exit Sub
        End If
        If TextBox2.Text = "" Then
            MsgBox("Please enter a password")
            Exit Sub
        End If
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()
        ' Save_Member is overridable, and Edit_A_Member replaces it with an update. This handler
        ' opens and closes the connection around either version.
        Save_Member()
        MyConnection.Close()
    End Sub

    ''' <summary>
    ''' Inserts the member with the next Member_Number, neither master nor demo.
    ''' </summary>
    Protected Overridable Sub Save_Member()
        ' The number starts at 1, so an empty Member_Profile table gives member 1. Otherwise it is
        ' the highest number in the whole table plus one, across every parish: if the highest is
        ' 41, the new member is 42.
        Dim New_Member_Number As Integer = 1
        cmd = New SqlCommand("Select Top 1 Member_Number From Member_Profile Order By Member_Number DESC;", MyConnection)
        dr = cmd.ExecuteReader
        While dr.Read
            New_Member_Number = dr("Member_Number") + 1
        End While
        dr.Close()
        ' Master and Demo are written as 0, so Login treats the new member as a plain member.
        StrSql = "INSERT INTO Member_Profile (Member_Number, Parish_ID, Member_Name, Password, Master, Demo) Values (@Member_Number, @Parish_ID, @Name, @Password, 0, 0);"
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Member_Number", New_Member_Number)
        cmd.Parameters.AddWithValue("@Parish_ID", Parish_ID)
        cmd.Parameters.AddWithValue("@Name", TextBox1.Text)
        cmd.Parameters.AddWithValue("@Password", TextBox2.Text)
        cmd.ExecuteNonQuery()
        ' Access rows are keyed by the member number just inserted, so they can only be written
        ' after the insert.
        Save_Access(New_Member_Number)
        MsgBox("New member number: " & New_Member_Number)
        ' The boxes and ticks are cleared so the screen is ready for the next member.
        TextBox1.Clear()
        TextBox2.Clear()
        For x = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(x, False)
        Next
    End Sub

    ''' <summary>
    ''' One Member_Access row a ticked setting, in place of the member's earlier rows.
    ''' </summary>
    Protected Sub Save_Access(Member_Number As Integer)
        ' Deleting first turns Save_Access into a rewrite: afterwards the member has exactly the
        ' ticked settings. For a brand-new member the delete removes nothing.
        cmd = New SqlCommand("DELETE From Member_Access Where Member_Number = @Member_Number;", MyConnection)
        cmd.Parameters.AddWithValue("@Member_Number", Member_Number)
        cmd.ExecuteNonQuery()
        ' CheckedIndices gives item positions, and Setting_IDs maps each position to its setting
        ' ID. If nothing is ticked, the member is left with no access rows, and Main_Menu then
        ' lists no settings for them.
        For Each x As Integer In CheckedListBox1.CheckedIndices
            cmd = New SqlCommand("INSERT INTO Member_Access (Member_Number, Church_Setting_ID) Values (@Member_Number, @Setting_ID);", MyConnection)
            cmd.Parameters.AddWithValue("@Member_Number", Member_Number)
            cmd.Parameters.AddWithValue("@Setting_ID", Setting_IDs(x))
            cmd.ExecuteNonQuery()
        Next
    End Sub

    Private Sub BtnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        Admin_Menu.Show()
        Me.Close()
    End Sub
End Class
