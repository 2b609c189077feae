Imports QuabeTro.My

Public Class EventSelectorTests

    ''' <summary>
    ''' Logs in, selects the first setting on the main menu and clicks its events button; the form
    ''' returned is the one My.Forms holds for the current thread, so the call belongs inside the
    ''' work given to Harness.Run.
    ''' </summary>
    Private Shared Function Open_Event_Selector(member As String, password As String) As Event_Selector
        Harness.Log_In(member, password)
        MyProject.Forms.Main_Menu.ListBox1.SelectedIndex = 0
        MyProject.Forms.Main_Menu.btnSelect_Events.PerformClick()
        Return MyProject.Forms.Event_Selector
    End Function

    <Fact>
    Public Sub Events_load_move_between_the_lists_and_save_with_the_kept_defaults()
        Dim H As New Harness(Rows.Parishes & Rows.Events)
        ' This one Yes answers the first message box shown; any later box gets Harness's default
        ' of OK or No.
        H.Answers.Enqueue(DialogResult.Yes)
        H.Run(Sub()
                  Dim Selector = Open_Event_Selector("101", "p")
                  Assert.Equal({"Prelude", "Gloria"}, Harness.Items(Selector.ListBox1))
                  Assert.Equal({"Entrance", "Offertory", "Recessional"}, Harness.Items(Selector.ListBox2))
                  ' Selecting an item moves it across: Gloria, index 1 of ListBox1, joins ListBox2
                  ' as Entrance, Gloria, Offertory, Recessional, and then Recessional, now index 3
                  ' there, moves back to ListBox1.
                  Selector.ListBox1.SelectedIndex = 1
                  Selector.ListBox2.SelectedIndex = 3
                  Assert.Equal({"Prelude", "Recessional"}, Harness.Items(Selector.ListBox1))
                  Assert.Equal({"Entrance", "Gloria", "Offertory"}, Harness.Items(Selector.ListBox2))
                  Selector.btnSave_and_Close.PerformClick()
                  Assert.True(MyProject.Forms.Main_Menu.Visible)
              End Sub)
        Assert.Equal("Update Completed", H.Shown.Last())
        ' Gloria and Offertory come out with their six default columns empty, which Query joins as
        ' the name followed by six bars, while Entrance keeps its values.
        Assert.Equal({"Entrance|Holy God|Organ|3:10|1|90|Holy_God.mid", "Gloria||||||", "Offertory||||||"},
                     H.Query("SELECT Event, Default_Song, Default_Setting, Default_Length, Default_Transposition, Default_Speed, Default_File_Name FROM Default_Listing WHERE Church_Setting_ID = 1 ORDER BY Event"))
        ' Only setting 3's row is expected to remain, so the save removes setting 1's Song_List
        ' rows.
        Assert.Equal({"3|Entrance"}, H.Query("SELECT Church_Setting_ID, Event FROM Song_List"))
    End Sub

    <Fact>
    Public Sub A_save_that_fails_part_way_keeps_the_old_rows_and_the_next_save_goes_through()
        ' The trigger aborts every delete on Song_List, so the first save fails after it has
        ' begun; one Yes is queued for each of the two saves.
        Dim H As New Harness(Rows.Parishes & Rows.Events & "CREATE TRIGGER Keep BEFORE DELETE ON Song_List BEGIN SELECT RAISE(ABORT, 'Song_List is locked'); END;")
        H.Answers.Enqueue(DialogResult.Yes)
        H.Answers.Enqueue(DialogResult.Yes)
        H.Run(Sub()
                  Dim Selector = Open_Event_Selector("101", "p")
                  Assert.ThrowsAny(Of Exception)(Sub() Selector.btnSave_and_Close.PerformClick())
                  ' Three is setting 1's count before any save, so the failed save left
                  ' Default_Listing as it was.
                  Assert.Equal({"3"}, H.Query("SELECT COUNT(*) FROM Default_Listing WHERE Church_Setting_ID = 1"))
                  H.Execute("DROP TRIGGER Keep;")
                  Selector.btnSave_and_Close.PerformClick()
              End Sub)
        Assert.Equal("Update Completed", H.Shown.Last())
        Assert.Equal({"3", "0"}, {H.Query("SELECT COUNT(*) FROM Default_Listing WHERE Church_Setting_ID = 1")(0), H.Query("SELECT COUNT(*) FROM Song_List WHERE Church_Setting_ID = 1")(0)})
    End Sub

    <Fact>
    Public Sub More_than_25_events_and_a_demo_member_are_refused_and_nothing_is_written()
        ' Each recursive query counts i from 1 to 26, giving events E1 to E26 in Event_Master and
        ' in setting 1's Default_Listing, one over the limit of 25.
        Dim Many = "WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 26) INSERT INTO Event_Master SELECT i, 'E' || i, 1, 1, 1, 1, 1 FROM n;" &
                   "WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 26) INSERT INTO Default_Listing (Church_Setting_ID, Event) SELECT 1, 'E' || i FROM n;"
        Dim H As New Harness(Rows.Parishes & Many)
        H.Run(Sub()
                  Dim Selector = Open_Event_Selector("101", "p")
                  Assert.Equal(26, Selector.ListBox2.Items.Count)
                  Selector.btnSave_and_Close.PerformClick()
              End Sub)
        Assert.Equal({"More than 25 events selected.  Reduce the selection to 25 or less."}, H.Shown)
        ' Shown holds only the refusal and Default_Listing still holds all 26 rows.
        Assert.Equal({"26"}, H.Query("SELECT COUNT(*) FROM Default_Listing"))

        Dim D As New Harness(Rows.Parishes & Rows.Events)
        D.Run(Sub() Open_Event_Selector("102", "d").btnSave_and_Close.PerformClick())
        Assert.Equal({"Cannot access in demo mode"}, D.Shown)
        ' The demo member's click leaves both counts at their starting values of 3 and 2.
        Assert.Equal({"3", "2"}, {D.Query("SELECT COUNT(*) FROM Default_Listing")(0), D.Query("SELECT COUNT(*) FROM Song_List WHERE Church_Setting_ID = 1")(0)})
    End Sub

End Class
