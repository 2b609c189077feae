Imports System.Data.SqlClient

''' <summary>
''' Add_A_Member's screen with the parish's members listed: picking one loads the member, and Save
''' updates the member and rewrites the member's Member_Access rows.
''' </summary>
Public Class Edit_A_Member
    ''' <summary>
    ''' Member_Numbers(i) is the member shown as ListBox1 item i.
    ''' </summary>
    Dim Member_Numbers As New List(Of Integer)

    ''' <summary>
    ''' Conn_String and Parish_ID are the ones Add_A_Member_Load sets; that handler also fills
    ''' CheckedListBox1 and Setting_IDs, which this screen ticks.
    ''' </summary>
    Private Sub Edit_A_Member_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = "Edit a Member"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()
        cmd = New SqlCommand("Select Member_Number, Member_Name From Member_Profile Where Parish_ID = @Parish_ID Order By Member_Name;", MyConnection)
        cmd.Parameters.AddWithValue("@Parish_ID", Parish_ID)
        dr = cmd.ExecuteReader
        While dr.Read
            Member_Numbers.Add(dr("Member_Number"))
            ' Appending "" turns a NULL name into an empty string. Member_Numbers is filled in the
            ' same loop, so list position i maps to its member number in Member_Name order.
            ListBox1.Items.Add(dr("Member_Name") & "")
        End While
        MyConnection.Close()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Clearing the selection gives -1, and the boxes are then left as they are.
        If ListBox1.SelectedIndex = -1 Then Exit Sub
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()
        cmd = New SqlCommand("Select Member_Name, Password From Member_Profile Where Member_Number = @Member_Number;", MyConnection)
        cmd.Parameters.AddWithValue("@Member_Number", Member_Numbers(ListBox1.SelectedIndex))
        dr = cmd.ExecuteReader
        While dr.Read
            TextBox1.Text = dr("Member_Name") & ""
            TextBox2.Text = dr("Password") & ""
        End While
        dr.Close()
        ' Every item is unticked first, so ticks from the previously picked member don't carry
        ' over.
        For x = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(x, False)
        Next
        cmd = New SqlCommand("Select Church_Setting_ID From Member_Access Where Member_Number = @Member_Number;", MyConnection)
        cmd.Parameters.AddWithValue("@Member_Number", Member_Numbers(ListBox1.SelectedIndex))
        dr = cmd.ExecuteReader
        While dr.Read
            ' Contains skips access rows whose setting is not in this parish's list. IndexOf turns
            ' a setting ID into its item position: with Setting_IDs {7, 9, 12}, a row for 9 ticks
            ' item 1.
            If Setting_IDs.Contains(dr("Church_Setting_ID")) Then CheckedListBox1.SetItemChecked(Setting_IDs.IndexOf(dr("Church_Setting_ID")), True)
        End While
        MyConnection.Close()
    End Sub

    Protected Overrides Sub Save_Member()
        ' Without a picked member nothing is written; BtnSave_Click still closes the connection it
        ' opened.
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("Select a member to edit")
            Exit Sub
        End If
        cmd = New SqlCommand("Update Member_Profile Set Member_Name = @Name, Password = @Password Where Member_Number = @Member_Number;", MyConnection)
        cmd.Parameters.AddWithValue("@Name", TextBox1.Text)
        cmd.Parameters.AddWithValue("@Password", TextBox2.Text)
        cmd.Parameters.AddWithValue("@Member_Number", Member_Numbers(ListBox1.SelectedIndex))
        cmd.ExecuteNonQuery()
        ' Save_Access deletes this member's access rows and inserts one for each ticked setting.
        Save_Access(Member_Numbers(ListBox1.SelectedIndex))
        ' The list text is updated in place, so a renamed member shows at once without a reload.
        ListBox1.Items(ListBox1.SelectedIndex) = TextBox1.Text
        MsgBox("Update Complete")
    End Sub
End Class
