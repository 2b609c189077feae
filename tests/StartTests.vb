Imports QuabeTro.My

Public Class StartTests

    <Fact>
    Public Sub Start_shows_the_version_less_its_last_part_and_asks_nothing_when_current_or_when_the_database_cannot_be_opened()
        Dim H As New Harness()
        H.Run(Sub()
                  MyProject.Forms.Starting_Menu.Show()
                  Assert.Equal("Ver. 1.0.0", MyProject.Forms.Starting_Menu.Label2.Text)
              End Sub)
        ' Shown is checked after Run returns, so opening the menu against a database already at
        ' the current version raised no message at all.
        Assert.Empty(H.Shown)
        H = New Harness()
        ' A new harness is made so its database file can be removed before Run, and the menu must
        ' then still open visibly without a message.
        IO.File.Delete(IO.Path.Combine(H.Folder, "quabetro.db"))
        H.Run(Sub()
                  MyProject.Forms.Starting_Menu.Show()
                  Assert.True(MyProject.Forms.Starting_Menu.Visible)
              End Sub)
        Assert.Empty(H.Shown)
    End Sub

    <Fact>
    Public Sub Start_offers_the_update_when_the_database_holds_a_newer_version()
        Dim H As New Harness("UPDATE Version SET Version = '1.2.0.0';")
        ' This queued answer goes to the update prompt, and No declines it, so that prompt is the
        ' only message recorded.
        H.Answers.Enqueue(DialogResult.No)
        H.Run(Sub() MyProject.Forms.Starting_Menu.Show())
        Assert.Single(H.Shown)
        Assert.Contains("A newer version (1.2.0.0) is available", H.Shown(0))
    End Sub

End Class
