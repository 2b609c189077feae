Imports System.Data.SqlClient

''' <summary>
''' The parish's menu: lists the service settings the user may work on. The picked setting is the
''' one Event_Selector edits.
''' </summary>
Public Class Main_Menu
    ''' <summary>
    ''' These public fields are read by the screens opened from this menu, such as Event_Selector.
    ''' </summary>
    Public Parish_Name As String
    Public Picture_Name As String
    Public Selected_Liturgy_Name As String
    Public Selected_Liturgy_Number As Integer
    Dim Parish_ID As Integer
    Public Denomination As Integer
    ''' <summary>
    ''' Setting_IDs(i) is the Church_Setting_ID of ListBox1 item i.
    ''' </summary>
    Dim Setting_IDs As New List(Of Integer)
    Dim Conn_String As String
    Dim MyConnection As New SqlConnection
    Dim cmd As SqlCommand
    Dim StrSql As String
    Dim dr As SqlDataReader

    Private Sub Main_Menu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim Version As String = My.Application.Info.Version.ToString
        Label1.Text = "QuabeTro  Ver. " + Microsoft.VisualBasic.Left(Version, Microsoft.VisualBasic.Len(Version) - 2)

        Conn_String = "Data Source=sqlserver.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()

        ' Master users take the parish from the master menu, and members take it from their login.
        If Login.Master_Status = True Then
            Parish_ID = Master_Menu.Parish_ID
        Else
            Parish_ID = Login.Parish_ID
        End If

        'Get the Parish Name and Denomination
        StrSql = "SELECT Parish_ID, Parish_Name, Denomination, Picture_File "
        StrSql = StrSql + "From Parish_Master "
        StrSql = StrSql + "Where Parish_Master.Parish_ID = @Parish_ID;"
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Parish_ID", Parish_ID)
        Try
            dr = cmd.ExecuteReader()
            While dr.Read
                Parish_Name = dr.Item("Parish_Name")
                ' Denomination is the ComboBox position that the parish screens store.
                Denomination = dr.Item("Denomination")
                Label2.Text = Parish_Name
                ' A NULL picture leaves Picture_Name with whatever value it already held.
                If Not IsDBNull(dr.Item("Picture_File")) Then Picture_Name = dr.Item("Picture_File")
            End While
        Catch ex As System.IO.IOException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        ' The first reader must be closed before the next ExecuteReader on the same connection.
        dr.Close()

        ' A master sees every active setting of the parish, a member those Member_Access gives.
        If Login.Master_Status = True Then
            StrSql = "SELECT Church_Setting_ID, Church_Setting_Descrip "
            StrSql = StrSql + "FROM Church_Setting "
            StrSql = StrSql + "WHERE Parish_ID = @Parish_ID And Church_Setting.Active = 1 "
            StrSql = StrSql + "Order By Church_Setting.Sort_Order;"
            cmd = New SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Parish_ID", Parish_ID)
        Else
            StrSql = "SELECT Church_Setting.Church_Setting_ID, Church_Setting.Church_Setting_Descrip "
            ' The inner join keeps only the settings this member has Member_Access rows for.
            StrSql = StrSql + "From Member_Access INNER Join Church_Setting On Member_Access.Church_Setting_ID = Church_Setting.Church_Setting_ID "
            StrSql = StrSql + "Where Member_Access.Member_Number = @Member_Number And Church_Setting.Active = 1 "
            StrSql = StrSql + "Order By Church_Setting.Sort_Order;"
            cmd = New SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Member_Number", Login.Member_Number)
        End If
        Try
            dr = cmd.ExecuteReader()
            While dr.Read
                ' IDs and names are added in the same loop, so list position i maps to
                ' Setting_IDs(i).
                Setting_IDs.Add(dr.Item("Church_Setting_ID"))
                ListBox1.Items.Add(dr.Item("Church_Setting_Descrip"))
            End While
        Catch ex As System.IO.IOException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        MyConnection.Close()

        ' With a single setting it is selected automatically.
        If ListBox1.Items.Count = 1 Then
            ' Selecting the item here raises SelectedIndexChanged, which fills in
            ' Selected_Liturgy_Name and Selected_Liturgy_Number.
            ListBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex = -1 Then Exit Sub
        ' The text is kept for display and for the check in BtnSelect_Events_Click; the number is
        ' the Church_Setting_ID.
        Selected_Liturgy_Name = ListBox1.SelectedItem.ToString
        Selected_Liturgy_Number = Setting_IDs(ListBox1.SelectedIndex)
    End Sub

    Private Sub BtnSelect_Events_Click(sender As Object, e As EventArgs) Handles btnSelect_Events.Click
        ' An empty name means no setting has been picked yet.
        If Selected_Liturgy_Name = "" Then
            MsgBox("Please select the Liturgy that applies")
            Exit Sub
        End If
        ' This form is hidden, not closed, so Event_Selector can still read its fields.
        Event_Selector.Show()
        Me.Hide()
    End Sub

    Private Sub BtnAdmin_Click(sender As Object, e As EventArgs) Handles btnAdmin.Click
        ' The menu is hidden, so its parish and setting fields stay readable from the admin
        ' screens.
        Admin_Menu.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' A master returns to the master menu. A member closes the login form and ends the
    ''' application.
    ''' </summary>
    Private Sub BtnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        If Login.Master_Status = True Then
            Master_Menu.Show()
            Me.Close()
        Else
            ' Login is closed and End stops the whole application.
            Login.Close()
            Me.Close()
            End
        End If
    End Sub

End Class
