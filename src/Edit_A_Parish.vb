''' <summary>
''' Lets an administrator pick a parish from a list, load its Parish_Master row into the form's
''' boxes, and write the edited values back. On load, the form fills the list with every parish as
''' "Name, City, State". It also fills the combo box with denomination names in Denom_No order.
''' Choosing a list entry splits that text again to find the row and remembers its Parish_ID, which
''' the two save handlers use to update the row one column at a time, storing the denomination as
''' the combo box position. Button1 returns to Admin_Menu after saving, while Button2 clears the
''' form and reloads the list so another parish can be edited. One SqlConnection field is shared by
''' every handler, and each handler sets its connection string, opens it and closes it again.
''' </summary>
Public Class Edit_A_Parish

    ''' <summary>
    ''' Key of the row last loaded by a list selection; every update in both save handlers targets
    ''' it. It stays 0 until a parish is chosen, and the save handlers' guard tests only the name
    ''' box, not this value.
    ''' </summary>
    Dim Parish_ID As Long
    Dim Church_Name As String
    Dim Denom_no As Integer
    ''' <summary>
    ''' Denom_No of each combo entry by position, so Denomination_No(i) belongs to ComboBox1 item i.
    ''' Load resizes it to exactly the number of rows read; with no rows it keeps its declared
    ''' eleven slots.
    ''' </summary>
    Dim Denomination_No(10) As Integer
    ''' <summary>
    ''' Denomination names matching Denomination_No position by position; the same strings are added
    ''' to ComboBox1 in the same order.
    ''' </summary>
    Dim Denomination_Name(10) As String
    ''' <summary>
    ''' Highest valid combo index after Load, which is the denomination row count minus one, or -1
    ''' when the Denomination table returns no rows.
    ''' </summary>
    Dim Total_Denoms As Integer
    Dim Church_City As String
    Dim Church_State As String
    Dim File_Name As String
    Dim Conn_String As String
    ''' <summary>
    ''' Created once and reused by every handler: each one sets ConnectionString while it is closed,
    ''' opens it, and closes it before leaving, because an open SqlConnection cannot be opened
    ''' again.
    ''' </summary>
    Dim MyConnection As New SqlClient.SqlConnection
    Dim StrSql As String
    ''' <summary>
    ''' Shared by the read steps; a reader has to be closed before another command runs on the same
    ''' connection, which is why Load closes it between its two queries.
    ''' </summary>
    Dim dr As SqlClient.SqlDataReader
    Dim cmd As SqlClient.SqlCommand
    Dim Entry_Response As Boolean
    ''' <summary>
    ''' Row counter for the denomination read in Load; after the loop it equals the number of rows
    ''' read.
    ''' </summary>
    Dim x As Integer
    Private Sub Edit_A_Parish_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Conn_String = "Data Source=sqlserver.example;Initial Catalog=quabetro;User ID=app_user;Password=YOUR_PASSWORD"
        MyConnection.ConnectionString = Conn_String

        ' The connection stays open across both queries in this handler and is closed at its end.
        MyConnection.Open()

        StrSql = "Select *  "
        StrSql += "From Parish_Master "
        ' The list text built from this query is what the selection handler later splits, so the
        ' "Name, City, State" format and that handler's Where clause must stay in step.
        StrSql += "Order By Parish_Name, City, State;"
        cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
        Try
            ' If the query fails, the message is shown and End stops the whole application at
            ' once, so no statement after the Catch runs.
            dr = cmd.ExecuteReader
            Do While dr.Read
                Church_Name = dr.Item("Parish_Name")
                ' Ordering by name, then city, then state keeps parishes that share a name next to
                ' each other in the list.
                ListBox1.Items.Add(dr.Item("Parish_Name") & ", " & dr.Item("City") & ", " & dr.Item("State"))
            Loop
        Catch ex As SqlClient.SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading Parish Name file - notify administrator")
            End
        End Try
        ' Closes the parish reader so the denomination command can run on the same open
        ' connection.
        dr.Close()
        StrSql = "Select *  "
        StrSql += "From Denomination "
        ' Ordering by Denom_No fixes the combo order, and the save handlers store the combo
        ' position, so changing this order changes what every stored Denomination value points to.
        StrSql += "Order By Denom_No;"
        Debug.Print(StrSql)
        cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
        Try
            dr = cmd.ExecuteReader
            x = 0
            Do While dr.Read
                ' The arrays grow by one entry for each denomination row.
                ReDim Preserve Denomination_No(x)
                ReDim Preserve Denomination_Name(x)
                ' For the third row x is 2, so the arrays now hold three entries and index 2
                ' receives this row; the combo item added next also lands at index 2, keeping
                ' arrays and combo aligned.
                Denomination_No(x) = dr.Item("Denom_No")
                Denomination_Name(x) = dr.Item("Denom_Name")
                ComboBox1.Items.Add(Denomination_Name(x))
                x = x + 1
            Loop
            ' Worked example: five rows leave x at 5, so Total_Denoms is 4, the last combo index.
            Total_Denoms = x - 1
        Catch ex As Exception
            ' This Catch takes any exception, not just SqlException as the other blocks do, so a
            ' failed conversion of a column value also ends here.
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading denomination file - notify administrator")
            End
        End Try
        dr.Close()

        ' The list and combo now hold copies of the data, so the connection can close until a
        ' selection or a save needs it.
        MyConnection.Close()
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim result() As String
        ' Setting SelectedIndex to -1 at the end of this handler and in Button2_Click raises this
        ' event again; this guard makes that second call do nothing.
        If ListBox1.SelectedIndex = -1 Then Exit Sub
        ' Splits "Name, City, State" back into its parts. For example, "St Anne, Dover, DE" gives
        ' "St Anne", " Dover" and " DE". The last two parts are city and state, so a comma inside
        ' the parish name stays in the name.
        result = Split(ListBox1.SelectedItem.ToString, ",")

        File_Name = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Dropbox\Church Music\agenda\Song_list.accdb"
        Conn_String = "Data Source=sqlserver.example;Initial Catalog=quabetro;User ID=app_user;Password=YOUR_PASSWORD"
        MyConnection.ConnectionString = Conn_String

        MyConnection.Open()

        StrSql = "Select * "
        StrSql += "From Parish_Master "
        StrSql += "Where Parish_Name = @Name And City = @City And State = @State;"
        cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
        ' Three parts give a one-part name. With a comma in the name, "Smith, Jones Chapel, Dover,
        ' DE" splits into four parts, and the first two are rejoined with "," into "Smith, Jones
        ' Chapel", restoring the original text because the space stayed at the start of the second
        ' part. The name is not trimmed, unlike city and state.
        cmd.Parameters.AddWithValue("@Name", Join(result.Take(result.Length - 2).ToArray(), ","))
        ' Trim removes the space the list format puts after each comma, so " Dover" matches the
        ' stored "Dover".
        cmd.Parameters.AddWithValue("@City", Trim(result(result.Length - 2)))
        cmd.Parameters.AddWithValue("@State", Trim(result(result.Length - 1)))
        Try
            dr = cmd.ExecuteReader
            ' If several rows share name, city and state, each one overwrites the boxes and
            ' Parish_ID, so the last row read is the one that gets edited.
            Do While dr.Read
                Parish_ID = dr.Item("Parish_ID")
                ' A null column becomes an empty box, so a later save writes an empty string, not
                ' null, into that column.
                If dr.Item("Parish_Name") IsNot DBNull.Value Then TextBox1.Text = dr.Item("Parish_Name") Else TextBox1.Text = ""
                If dr.Item("Denomination") IsNot DBNull.Value Then
                    Denom_no = dr.Item("Denomination")
                    ' The stored Denomination must lie between 0 and Total_Denoms, or setting
                    ' SelectedIndex throws. When the column is null, no denomination is selected,
                    ' so a save asks for one.
                    ComboBox1.SelectedIndex = Denom_no
                Else
                    ComboBox1.SelectedIndex = -1
                End If
                ' Address, contact, telephone, e-mail, picture and music director columns follow
                ' the same null-to-empty rule, each into its own box.
                If dr.Item("Address1") IsNot DBNull.Value Then TextBox2.Text = dr.Item("Address1") Else TextBox2.Text = ""
                If dr.Item("Address2") IsNot DBNull.Value Then TextBox3.Text = dr.Item("Address2") Else TextBox3.Text = ""
                If dr.Item("City") IsNot DBNull.Value Then TextBox4.Text = dr.Item("City") Else TextBox4.Text = ""
                If dr.Item("State") IsNot DBNull.Value Then TextBox5.Text = dr.Item("State") Else TextBox5.Text = ""

                If dr.Item("Zip") IsNot DBNull.Value Then TextBox6.Text = dr.Item("Zip") Else TextBox6.Text = ""
                If dr.Item("Contact") IsNot DBNull.Value Then TextBox7.Text = dr.Item("Contact") Else TextBox7.Text = ""
                If dr.Item("Tel1") IsNot DBNull.Value Then TextBox8.Text = dr.Item("Tel1") Else TextBox8.Text = ""
                If dr.Item("Tel2") IsNot DBNull.Value Then TextBox9.Text = dr.Item("Tel2") Else TextBox9.Text = ""
                If dr.Item("e_mail") IsNot DBNull.Value Then TextBox10.Text = dr.Item("e_mail") Else TextBox10.Text = ""
                If dr.Item("Picture_File") IsNot DBNull.Value Then TextBox11.Text = dr.Item("Picture_File") Else TextBox11.Text = ""
                If dr.Item("Music_Director_Name") IsNot DBNull.Value Then TextBox12.Text = dr.Item("Music_Director_Name") Else TextBox12.Text = ""
                If dr.Item("Music_Director_Tel") IsNot DBNull.Value Then TextBox13.Text = dr.Item("Music_Director_Tel") Else TextBox13.Text = ""
                If dr.Item("Music_Director_Email") IsNot DBNull.Value Then TextBox14.Text = dr.Item("Music_Director_Email") Else TextBox14.Text = ""
                ' Active is assigned straight to Checked; the save handlers write it back as 1 or
                ' 0.
                CheckBox1.Checked = dr.Item("Active")
            Loop
        Catch ex As SqlClient.SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem reading data file - notify administrator")
            End
        End Try
        ' Closing the connection also closes the reader still open on it.
        MyConnection.Close()

        ' Clearing the selection lets the same entry be clicked again to reload it; the event this
        ' raises stops at the guard at the top.
        ListBox1.SelectedIndex = -1
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Nothing is written while the name box is empty, for example before any parish has been
        ' loaded.
        If TextBox1.Text = "" Then Exit Sub
        File_Name = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Dropbox\Church Music\agenda\Song_list.accdb"
        Conn_String = "Data Source=sqlserver.example;Initial Catalog=quabetro;User ID=app_user;Password=YOUR_PASSWORD"
        MyConnection.ConnectionString = Conn_String

        MyConnection.Open()

        ' Parish_ID is a Long and is concatenated as plain digits; the edited name goes in as a
        ' parameter, so quotes in it need no escaping.
        StrSql = "Update Parish_Master Set Parish_Name = @Value Where Parish_ID = " & Parish_ID & ";"
        cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Value", TextBox1.Text)
        Try
            ' Each column is its own statement with no transaction around them; if a later one
            ' fails, End stops the program and the columns already written stay changed.
            cmd.ExecuteNonQuery()
        Catch ex As SqlClient.SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem updaing data file - notify administrator")
            End
        End Try

        ' The name is already saved by this point. Without a chosen denomination, only the name
        ' changes, the message asks for a choice, and the form stays open so the save can be
        ' repeated.
        If ComboBox1.SelectedIndex = -1 Then
            MsgBox("Click on the denomination to make sure that it is selected")
            MyConnection.Close()
        Else
            ' Stores the combo position, not Denomination_No: picking the third item saves 2, and
            ' the selection handler later sets SelectedIndex back to 2 from it.
            StrSql = "Update Parish_Master Set Denomination = '" & ComboBox1.SelectedIndex & "' Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            ' Box text is written as is, so an empty box stores an empty string.
            StrSql = "Update Parish_Master Set Address1 = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox2.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Address2 = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox3.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set City = @Value " & " Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox4.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set State = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox5.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Zip = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox6.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Contact = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox7.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Tel1 = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox8.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Tel2 = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox9.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            ' The brackets quote the column name; it is the same e_mail column the selection
            ' handler reads.
            StrSql = "Update Parish_Master Set [e_mail] = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox10.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Picture_File = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox11.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            ' The three music director columns go in one statement, and Parish_ID is passed as a
            ' parameter here rather than concatenated.
            StrSql = "Update Parish_Master Set Music_Director_Name = @Name, Music_Director_Tel = @Tel, Music_Director_Email = @Email Where Parish_ID = @Parish_ID;"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Name", TextBox12.Text)
            cmd.Parameters.AddWithValue("@Tel", TextBox13.Text)
            cmd.Parameters.AddWithValue("@Email", TextBox14.Text)
            cmd.Parameters.AddWithValue("@Parish_ID", Parish_ID)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updating data file - notify administrator")
                End
            End Try
            ' Checked writes 1 and unchecked writes 0 into Active; the value is fixed text, so
            ' this statement needs no parameter.
            If CheckBox1.Checked Then StrSql = "Update Parish_Master Set Active = 1 " Else StrSql = "Update Parish_Master Set Active = 0 "
            StrSql = StrSql & "Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updating data file - notify administrator")
                End
            End Try
            MyConnection.Close()
            ' Reached only when every column update ran, since a failed one ends the program and a
            ' missing denomination leaves the form open.
            Admin_Menu.Show()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes the same columns in the same order as Button1_Click, then, instead of leaving,
    ''' empties the form and reloads the list so the next parish can be edited.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Close on an already closed SqlConnection does nothing, so this only makes sure the Open
        ' below does not meet a connection left open.
        MyConnection.Close()
        If TextBox1.Text = "" Then Exit Sub

        File_Name = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Dropbox\Church Music\agenda\Song_list.accdb"
        Conn_String = "Data Source=sqlserver.example;Initial Catalog=quabetro;User ID=app_user;Password=YOUR_PASSWORD"
        MyConnection.ConnectionString = Conn_String

        MyConnection.Open()

        StrSql = "Update Parish_Master Set Parish_Name = @Value Where Parish_ID = " & Parish_ID & ";"
        cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Value", TextBox1.Text)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As SqlClient.SqlException
            Me.Cursor = Cursors.Default
            MsgBox("Problem updaing data file - notify administrator")
            End
        End Try
        ' As in Button1_Click, a missing denomination leaves only the name saved and skips the
        ' clearing and reload below.
        If ComboBox1.SelectedIndex = -1 Then
            MsgBox("Click on the denomination to make sure that it is selected")
            MyConnection.Close()
        Else
            ' Debug.Print writes to the debugger output only in debug builds and has no effect on
            ' what is saved.
            Debug.Print(ComboBox1.SelectedIndex & " " & ComboBox1.Text)
            StrSql = "Update Parish_Master Set Denomination = '" & ComboBox1.SelectedIndex & "' Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Address1 = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox2.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Address2 = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox3.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set City = @Value " & " Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox4.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set State = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox5.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Zip = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox6.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Contact = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox7.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Tel1 = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox8.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Tel2 = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox9.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set [e_mail] = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox10.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Picture_File = @Value Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Value", TextBox11.Text)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            StrSql = "Update Parish_Master Set Music_Director_Name = @Name, Music_Director_Tel = @Tel, Music_Director_Email = @Email Where Parish_ID = @Parish_ID;"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            cmd.Parameters.AddWithValue("@Name", TextBox12.Text)
            cmd.Parameters.AddWithValue("@Tel", TextBox13.Text)
            cmd.Parameters.AddWithValue("@Email", TextBox14.Text)
            cmd.Parameters.AddWithValue("@Parish_ID", Parish_ID)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updating data file - notify administrator")
                End
            End Try
            If CheckBox1.Checked Then StrSql = "Update Parish_Master Set Active = 1 " Else StrSql = "Update Parish_Master Set Active = 0 "
            StrSql = StrSql & "Where Parish_ID = " & Parish_ID & ";"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem updaing data file - notify administrator")
                End
            End Try
            ' Only text boxes are emptied here: a CheckBox's Text is its caption. Unchecking
            ' happens further down.
            For Each t In Me.Controls
                ' Me.Controls lists only controls placed directly on the form, so a box inside a
                ' panel or group box would be skipped; the named Clear calls below reach all
                ' fourteen boxes.
                If TypeOf t Is TextBox Then t.Text = "" Else Continue For
            Next
            ' Reloads with the same query as Load, so a changed name, city or state appears at its
            ' new sorted place and in the text the selection handler splits.
            ListBox1.Items.Clear()
            StrSql = "Select *  "
            StrSql += "From Parish_Master "
            StrSql += "Order By Parish_Name, City, State;"
            cmd = New SqlClient.SqlCommand(StrSql, MyConnection)
            Try
                ' This reader is not closed here; closing the connection at the end of the handler
                ' closes it.
                dr = cmd.ExecuteReader
                Do While dr.Read
                    Church_Name = dr.Item("Parish_Name")
                    ListBox1.Items.Add(dr.Item("Parish_Name") & ", " & dr.Item("City") & ", " & dr.Item("State"))
                Loop
            Catch ex As SqlClient.SqlException
                Me.Cursor = Cursors.Default
                MsgBox("Problem reading data file - notify administrator")
                End
            End Try
            ' The cleared selection raises SelectedIndexChanged, which stops at its guard, so no
            ' row is reloaded.
            ListBox1.SelectedIndex = -1
            TextBox1.Clear()
            ' With no denomination selected, nothing from the saved parish carries over; the next
            ' list selection sets the combo again from its row.
            ComboBox1.SelectedIndex = -1
            TextBox2.Clear()
            TextBox3.Clear()
            TextBox4.Clear()
            TextBox5.Clear()
            TextBox6.Clear()
            TextBox7.Clear()
            TextBox8.Clear()
            TextBox9.Clear()
            TextBox10.Clear()
            TextBox11.Clear()
            TextBox12.Clear()
            TextBox13.Clear()
            TextBox14.Clear()
            ' Checked is reset by hand because the loop above cleared only text boxes.
            CheckBox1.Checked = False
            MyConnection.Close()
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Leaves without writing anything, so edits still in the boxes are discarded, and Admin_Menu
    ''' is shown before this form closes.
    ''' </summary>
    Private Sub BtnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        Admin_Menu.Show()
        Close()
    End Sub

End Class
