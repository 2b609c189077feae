Imports System.Data.SqlClient

''' <summary>
''' Add_A_Setting's screen, its lookup lists, settings list and instrument rules, used to change a
''' setting: picking one loads it into the boxes, and Save writes them back to that row.
''' </summary>
Public Class Edit_A_Setting
    ''' <summary>
    ''' Setting_IDs(i) is the Church_Setting_ID of ListBox1 item i, in the order Add_A_Setting lists them.
    ''' </summary>
    Dim Setting_IDs As New List(Of Integer)
    Dim Conn_String As String
    Dim MyConnection As New SqlConnection
    Dim StrSql As String
    Dim dr As SqlDataReader
    Dim cmd As SqlCommand

    Private Sub Edit_A_Setting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = "Edit a Service Setting"
        ' The buttons that belong only to adding a setting are hidden, and Save takes Button1's
        ' place.
        btnSave.Bounds = Button1.Bounds
        Button1.Visible = False
        Button2.Visible = False
        Button4.Visible = False
        Button5.Visible = False
        Conn_String = "Data Source=db-server.example;Initial Catalog=quabetro;User ID=<db-user>;Password=<db-password>"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()
        ' Rows with GeniSys = 1 are left out of Setting_IDs.
        StrSql = "Select Church_Setting_ID From Church_Setting Where Parish_ID = @Parish_ID And GeniSys <> 1 Order By Sort_Order;"
        cmd = New SqlCommand(StrSql, MyConnection)
        ' A master edits the parish picked in Master_Menu, and anyone else edits their own parish.
        cmd.Parameters.AddWithValue("@Parish_ID", If(Login.Master_Status, Master_Menu.Parish_ID, Login.Parish_ID))
        dr = cmd.ExecuteReader
        While dr.Read
            Setting_IDs.Add(dr("Church_Setting_ID"))
        End While
        MyConnection.Close()
    End Sub

    ''' <summary>
    ''' The instrument goes in first: its rules show the organ and piano boxes and clear them.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex = -1 Then Exit Sub
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()
        ' Left joins keep the setting row even when no organ or piano row matches; Organ_Name and
        ' Piano_Name are then NULL.
        StrSql = "Select Church_Setting.*, Organ_Config.Organ_Name, Piano_Config.Name As Piano_Name "
        StrSql += "From Church_Setting Left Join Organ_Config On Church_Setting.Organ_Number = Organ_Config.Organ_Number "
        StrSql += "Left Join Piano_Config On Church_Setting.Piano_Number = Piano_Config.Piano "
        StrSql += "Where Church_Setting_ID = @Setting_ID;"
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Setting_ID", Setting_IDs(ListBox1.SelectedIndex))
        dr = cmd.ExecuteReader
        While dr.Read
            ' Church_Setting_Descrip and PC_Vol are read without appending "", so a NULL in either
            ' column would fail here. The other text columns are turned into empty strings.
            TextBox1.Text = dr("Church_Setting_Descrip")
            ComboBox1.SelectedItem = dr("Instrument")
            ' Media_Source is stored from 1 but the combo counts from 0, so a stored 2 selects
            ' item 1. BtnSave_Click adds the 1 back.
            ComboBox4.SelectedIndex = dr("Media_Source") - 1
            PC_Volume.Text = dr("PC_Vol")
            ' Only the value 1 ticks the box; any other value leaves it unticked.
            English.Checked = dr("English") = 1
            Spanish.Checked = dr("Spanish") = 1
            CheckBox1.Checked = dr("Active") = 1
            ' With no matching organ the combo is left as the instrument rules set it.
            If Not IsDBNull(dr("Organ_Name")) Then ComboBox2.SelectedItem = dr("Organ_Name")
            ' A negative volume, the -1 stored for instruments without an organ, leaves TextBox2
            ' as it is.
            If dr("Organ_Volume") >= 0 Then TextBox2.Text = dr("Organ_Volume")
            ComboBox7.Text = dr("Organ_Interface") & ""
            If Not IsDBNull(dr("Piano_Name")) Then ComboBox3.SelectedItem = dr("Piano_Name")
            ComboBox8.Text = dr("Piano_Interface") & ""
            TextBox3.Text = dr("Site_Coord_1_Name") & ""
            TextBox4.Text = dr("Site_Coord_1_Tel") & ""
            TextBox5.Text = dr("Site_Coord_1_Email") & ""
            TextBox6.Text = dr("Site_Coord_2_Name") & ""
            TextBox7.Text = dr("Site_Coord_2_Tel") & ""
            TextBox8.Text = dr("Site_Coord_2_Email") & ""
            ComboBox5.Text = dr("Hymnal_1") & ""
            ComboBox6.Text = dr("Hymnal_2") & ""
        End While
        MyConnection.Close()
    End Sub

    ''' <summary>
    ''' The search for USB names fills Add_A_Setting's boxes, not these, so it stays hidden here.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Button6.Visible = False
    End Sub

    ''' <summary>
    ''' Stores what Save Setting stores for each instrument code: -1 and "" where the code has no
    ''' organ or piano, and the MIDI interfaces for OP only.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Nothing is saved until a setting is picked, because its ID comes from the list position.
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("Select a Setting to Edit")
            Exit Sub
        End If
        ' The inputs are checked before the connection is opened, so a rejected save opens
        ' nothing.
        If Not Setting_Inputs_OK() Then Exit Sub
        Dim Instrument As String = ComboBox1.Text
        ' The first and last letters of the code decide the parts. "OP" has both an organ and a
        ' piano, a code starting with "O" has an organ, and a code starting or ending with "P" has
        ' a piano. A code matching none of these has neither.
        Dim Organ As Boolean = Strings.Left(Instrument, 1) = "O"
        Dim Piano As Boolean = Strings.Left(Instrument, 1) = "P" Or Strings.Right(Instrument, 1) = "P"
        MyConnection.ConnectionString = Conn_String
        MyConnection.Open()
        StrSql = "Update Church_Setting Set Church_Setting_Descrip = @Descrip, Instrument = @Instrument, [English] = @English, [Spanish] = @Spanish, [PC_Vol] = @PC_Vol, Active = @Active, "
        ' The subqueries map the organ and piano names to their numbers, with -1 where no row
        ' matches. The "" sent for an instrument without that part therefore stores -1.
        StrSql += "Organ_Number = IfNull((Select Organ_Number From Organ_Config Where Organ_Name = @Organ_Name), -1), Organ_Volume = @Organ_Volume, Organ_Interface = @Organ_Interface, "
        StrSql += "Piano_Number = IfNull((Select Piano From Piano_Config Where Name = @Piano_Name), -1), Piano_Interface = @Piano_Interface, Media_Source = @Media_Source, "
        StrSql += "Site_Coord_1_Name = @Coord1_Name, Site_Coord_1_Tel = @Coord1_Tel, Site_Coord_1_Email = @Coord1_Email, Site_Coord_2_Name = @Coord2_Name, Site_Coord_2_Tel = @Coord2_Tel, Site_Coord_2_Email = @Coord2_Email, "
        StrSql += "Hymnal_1 = @Hymnal_1, Hymnal_2 = @Hymnal_2 Where Church_Setting_ID = @Setting_ID;"
        cmd = New SqlCommand(StrSql, MyConnection)
        cmd.Parameters.AddWithValue("@Descrip", TextBox1.Text)
        cmd.Parameters.AddWithValue("@Instrument", Instrument)
        cmd.Parameters.AddWithValue("@English", If(English.Checked, 1, 0))
        cmd.Parameters.AddWithValue("@Spanish", If(Spanish.Checked, 1, 0))
        ' Integer.Parse throws on text that is not a whole number, so PC_Volume must hold one by
        ' this point; the same holds for TextBox2 when the instrument has an organ.
        cmd.Parameters.AddWithValue("@PC_Vol", Integer.Parse(PC_Volume.Text))
        cmd.Parameters.AddWithValue("@Active", If(CheckBox1.Checked, 1, 0))
        cmd.Parameters.AddWithValue("@Organ_Name", If(Organ, ComboBox2.Text, ""))
        ' Storing -1 for an instrument without an organ matches the load rule that shows only
        ' volumes of 0 or more.
        cmd.Parameters.AddWithValue("@Organ_Volume", If(Organ, Integer.Parse(TextBox2.Text), -1))
        cmd.Parameters.AddWithValue("@Organ_Interface", If(Instrument = "OP", ComboBox7.Text, ""))
        cmd.Parameters.AddWithValue("@Piano_Name", If(Piano, ComboBox3.Text, ""))
        cmd.Parameters.AddWithValue("@Piano_Interface", If(Instrument = "OP", ComboBox8.Text, ""))
        ' Adding 1 reverses the minus 1 applied when the setting is loaded.
        cmd.Parameters.AddWithValue("@Media_Source", ComboBox4.SelectedIndex + 1)
        cmd.Parameters.AddWithValue("@Coord1_Name", TextBox3.Text)
        cmd.Parameters.AddWithValue("@Coord1_Tel", TextBox4.Text)
        cmd.Parameters.AddWithValue("@Coord1_Email", TextBox5.Text)
        cmd.Parameters.AddWithValue("@Coord2_Name", TextBox6.Text)
        cmd.Parameters.AddWithValue("@Coord2_Tel", TextBox7.Text)
        cmd.Parameters.AddWithValue("@Coord2_Email", TextBox8.Text)
        cmd.Parameters.AddWithValue("@Hymnal_1", ComboBox5.Text)
        cmd.Parameters.AddWithValue("@Hymnal_2", ComboBox6.Text)
        cmd.Parameters.AddWithValue("@Setting_ID", Setting_IDs(ListBox1.SelectedIndex))
        cmd.ExecuteNonQuery()
        MyConnection.Close()
        ' The list text is the description cut or padded to exactly 30 characters, then the
        ' status. "Sunday 9am" becomes itself followed by 20 spaces and then "    Active".
        ' Space(31) makes sure the result is at least 30 long before Left takes 30.
        ListBox1.Items(ListBox1.SelectedIndex) = Strings.Left(TextBox1.Text & Space(31), 30) & If(CheckBox1.Checked, "    Active", "    Inactive")
        MsgBox("Update Complete")
    End Sub
End Class
