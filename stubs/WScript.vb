' Stand-in for the Windows script host's WScript.Shell object (no COM here): CreateObject finds it
' by its ProgId. Popup shows the text under the title and closes itself after that many seconds.
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WScript_Shell
    Public Function Popup(text As String, Optional secondsToWait As Integer = 0, Optional title As String = "", Optional type As Integer = 0) As Integer
        Using Window As New PopupWindow(text, secondsToWait, title)
            Window.ShowDialog()
            Return If(Window.TimedOut, -1, 1)
        End Using
    End Function
End Class

Public Class PopupWindow
    Inherits Form
    Public ReadOnly Message As New Label With {.AutoSize = True, .Location = New Drawing.Point(20, 20)}
    Public TimedOut As Boolean
    Private WithEvents Closer As New Timer

    Public Sub New(text As String, seconds As Integer, title As String)
        Me.Text = title
        Message.Text = text
        Controls.Add(Message)
        ClientSize = New Drawing.Size(Math.Max(200, Message.PreferredWidth + 40), 70)
        StartPosition = FormStartPosition.CenterScreen
        If seconds > 0 Then
            Closer.Interval = seconds * 1000
            Closer.Start()
        End If
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        Closer.Stop()
        TimedOut = True
        Close()
    End Sub
End Class
