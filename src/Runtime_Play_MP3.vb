''' <summary>
''' Builds a file path from the song chosen on Runtime_Play_Selection, using the Work folder, or
''' List1 when Play_mp3_Only is True. It plays that file in the embedded Windows Media Player at
''' volume 100 and normal speed. The window closes when playback stops, when Button2 is pressed, or
''' after enough Reduce_Volume presses. Arrow keys are turned into Tab presses.
''' </summary>
Public Class Runtime_Play_MP3

    Dim Songname As String
    Dim Filename As String
    Dim Volume As Integer
    Dim Tab_Stop As Integer = 1
    Private Sub Play_MP3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Songname = Runtime_Play_Selection.Selected_Song_Title
        If Runtime_Play_Selection.Play_mp3_Only = False Then
            Filename = Runtime_Play_Selection.Driveletter & "Work\" & Runtime_Play_Selection.Selected_Song_Filename
        Else
            Filename = Runtime_Play_Selection.Driveletter & "List1\" & Runtime_Play_Selection.Selected_Song_Filename
        End If

        Volume = 100

        Label1.Text = Songname
        Button2.Enabled = True
        Reduce_Volume.Enabled = True
        AxWindowsMediaPlayer1.URL = Filename
        AxWindowsMediaPlayer1.settings.volume = Volume
        AxWindowsMediaPlayer1.settings.rate = 1
    End Sub

    Sub AxWindowsMediaPlayer1_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        ' Playstate 1 is the player's Stopped state, so reaching the end of the song also closes
        ' the window.
        If AxWindowsMediaPlayer1.playState = 1 Then
            AxWindowsMediaPlayer1.settings.volume = 0
            AxWindowsMediaPlayer1.close()
            Me.Close()
        End If
    End Sub

    Private Sub Stop_Play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        AxWindowsMediaPlayer1.settings.volume = 0
        AxWindowsMediaPlayer1.close()
        Me.Close()
    End Sub

    Private Sub Reduce_Volume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reduce_Volume.Click
        ' VB "/" gives a Double that the Integer rounds, so 100 becomes 33, 11, 4, then 1, and that
        ' fourth press closes the window.
        Volume = Volume / 3
        AxWindowsMediaPlayer1.settings.volume = Volume
        If Volume < 2 Then
            AxWindowsMediaPlayer1.close()
            Me.Close()
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        ' Each arrow key becomes a Tab, moving focus to the next control. Returning True marks the
        ' key as handled, so controls never see the arrow itself.
        If keyData = Keys.Up Or keyData = Keys.Down Or keyData = Keys.Right Or keyData = Keys.Left Then

            SendKeys.Send("{TAB}")
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

End Class
