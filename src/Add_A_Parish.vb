Imports System.Data.SqlClient

''' <summary>
''' Edit_A_Parish's boxes, without its list, for a new parish: Save adds the Parish_Master row.
''' </summary>
Public Class Add_A_Parish
    Dim StrSql As String
    Dim cmd As SqlCommand
    Dim dr As SqlDataReader
    Dim MyConnection As New SqlConnection

    Private Sub Add_A_Parish_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = "Add a Parish"
        ' The parish list and its extra buttons are hidden, and Save is moved into Button1's
        ' place.
        ListBox1.Visible = False
        btnSave.Bounds = Button1.Bounds
        Button1.Visible = False
        Button2.Visible = False
    End Sub

    ''' <summary>
    ''' The denomination is stored as its position in ComboBox1, as Edit_A_Parish stores it.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' If Parish_Master has no rows the new ID is 1. Otherwise it is the highest ID plus one: a
        ' highest of 12 gives 13.
        Dim New_Parish_ID As Integer = 1
        ' An empty parish name makes the click do nothing, with no message.
        If TextBox1.Text = "" Then Exit Sub
        ' SelectedIndex is -1 when no denomination is chosen.
        If ComboBox1.SelectedIndex = -1 Then
            MsgBox("Click on the denomination to make sure that it is selected")
            Exit Sub
        End If
        MyConnection.ConnectionString = "Data Source=sqlserver.example;Initial Catalog=quabetro;User ID=app_user;Password=YOUR_PASSWORD"
        MyConnection.Open()
        cmd = New SqlCommand("Select Top 1 Parish_ID From Parish_Master Order By Parish_ID DESC;", MyConnection)
        dr = cmd.ExecuteReader
        While dr.Read
            New_Parish_ID = dr("Parish_ID") + 1
        End While
        dr.Close()

        StrSql = "INSERT INTO Parish_Master (Parish_ID, Parish_Name, Denomination, Address1, Address2, City, State, Zip, Contact, Tel1, Tel2, [e_mail], Picture_File, Music_Director_Name, Music_Director_Tel, Music_Director_Email, Active) "
        StrSql += "Values (@Parish_ID, @Name, @Denomination, @Address1, @Address2, @City, @State, @Zip, @Contact, @Tel1, @Tel2, @Email, @Picture, @Director, @Director_Tel, @Director_Email, @Active);"
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Parish_ID", New_Parish_ID)
        cmd.Parameters.AddWithValue("@Name", TextBox1.Text)
        ' The index is stored, not the text, so picking the third item stores 2. Main_Menu reads
        ' this back as the integer Denomination, so the order of ComboBox1's items must not
        ' change.
        cmd.Parameters.AddWithValue("@Denomination", ComboBox1.SelectedIndex)
        ' Boxes(x) is filled from Values(x).Text. The two arrays must stay the same length and in
        ' the same order, and a new column needs entries in both arrays and in the INSERT.
        Dim Boxes = {"@Address1", "@Address2", "@City", "@State", "@Zip", "@Contact", "@Tel1", "@Tel2", "@Email", "@Picture", "@Director", "@Director_Tel", "@Director_Email"}
        Dim Values = {TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10, TextBox11, TextBox12, TextBox13, TextBox14}
        For x = 0 To Boxes.Length - 1
            cmd.Parameters.AddWithValue(Boxes(x), Values(x).Text)
        Next
        ' Active is stored as 1 or 0, and other screens test it with Active = 1.
        cmd.Parameters.AddWithValue("@Active", If(CheckBox1.Checked, 1, 0))
        cmd.ExecuteNonQuery()
        MyConnection.Close()
        MsgBox("Update Complete")

        ' After the insert every box is cleared and the denomination is unselected, ready for
        ' another parish.
        For Each Box In Values
            Box.Clear()
        Next
        TextBox1.Clear()
        ComboBox1.SelectedIndex = -1
        CheckBox1.Checked = False
    End Sub
End Class
