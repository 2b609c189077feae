''' <summary>
''' Links the MIDI devices that Add_A_Setting's search found (Add_Source = 1) to the organ and the
''' piano; OK puts the two names into Add_A_Setting's organ and piano USB name boxes.
''' </summary>
Public Class USB_Links

    Private Sub USB_Links_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Add_A_Setting.Add_Source <> 1 Then Exit Sub
        For X = 1 To Add_A_Setting.Total_MIDI_Channels
            ListBox1.Items.Add(Add_A_Setting.MIDI_Channel_Name(X))
            ComboBox1.Items.Add(Add_A_Setting.MIDI_Channel_Name(X))
            ComboBox2.Items.Add(Add_A_Setting.MIDI_Channel_Name(X))
        Next
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Add_A_Setting.ComboBox7.Text = ComboBox1.Text
        Add_A_Setting.ComboBox8.Text = ComboBox2.Text
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
