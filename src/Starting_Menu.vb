' Builds the start-up menu, which shows the trimmed version number and may offer a Store update on
' load. The buttons open the login form, the practice login form or the play-selection form, or
' exit. Both play buttons find the C2C folder, preferring a ready removable drive labelled
' "C2C-USB" and otherwise asking to use C:\C2C\. They then read the song count from the info file
' into a public field before switching forms. The update check runs only if IsConnected succeeds,
' and it compares the database version with the running assembly's version.
Imports System.Data.SqlClient
Imports System.IO

Public Class Starting_Menu
    Public Driveletter As String = ""
    Public No_of_Songs As Integer

    Private Sub Starting_Menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "Ver. " & Strings.Left(My.Application.Info.Version.ToString, Len(My.Application.Info.Version.ToString) - 2)
        ' Check for software updates
        CheckForUpdate()
    End Sub

#Region "Starting Instances"
    Private Sub QuabeTro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuabeTro.Click
        Login.Show()
        Me.Hide()
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close.Click
        Application.Exit()
        End
    End Sub

    Private Sub CTC_Runtime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CTC_Runtime.Click
        Dim Y
        Dim SLIfile As String
        Dim Line
        Dim Line2 As String
        Dim Line3
        Dim C2CDrive As Boolean
        For Each drive As DriveInfo In DriveInfo.GetDrives()
            If drive.DriveType = DriveType.Removable AndAlso drive.IsReady Then
                ' The loop stops at the first matching drive, so only one is used. drive.Name
                ' already ends in a backslash (for example "E:\"), like the C: fallback, so file
                ' names can be appended directly.
                If drive.VolumeLabel = "C2C-USB" Then Driveletter = drive.Name : C2CDrive = True : Exit For ' C2CDrive = True returns the proper USB drive for use below
            End If
        Next drive
        ' Answering No, or choosing C: when that folder is missing, ends the whole process with
        ' End instead of returning to the menu.
        If C2CDrive = False Then
            Me.Cursor = Cursors.Default
            Y = MsgBox("Proper C2C USB drive not installed.  Read from C: Drive?", MsgBoxStyle.YesNo)
            If Y = MsgBoxResult.Yes Then
                Driveletter = "C:\C2C\"
                If IO.Directory.Exists(Driveletter) = False Then
                    MsgBox("C2C does not exist on the C: drive.")
                    End
                End If
            Else
                End
            End If
        End If
        SLIfile = Driveletter & "Selected_Liturgy_Info.txt"
        'Read the SLI file to ensure that it has been created with the created thread
        If File.Exists(SLIfile) = True Then
            Dim objReader As New StreamReader(SLIfile)
            ' Read the Selected Liturgy Info file 
            SLIfile = Driveletter & "Selected_Liturgy_Info.txt"
            ' The first three lines are read only to skip them. The fourth is converted to
            ' Integer: a missing line gives 0, while non-numeric text throws an exception this
            ' handler does not catch.
            Line = objReader.ReadLine()
            Line2 = objReader.ReadLine()
            Line3 = objReader.ReadLine()
            No_of_Songs = objReader.ReadLine()
            objReader.Close()
        Else
            MsgBox("Info file does not exist")
            End
        End If
        ' One play-selection form serves any number of songs; it hides the buttons it doesn't use.
        Runtime_Play_Selection.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Follows the same drive search, file read and form switch as CTC_Runtime_Click.
    ''' </summary>
    Private Sub CTC_Streamer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CTC_Streamer.Click
        Dim Y
        Dim SLIfile As String
        Dim Line
        Dim Line2 As String
        Dim Line3
        Dim C2CDrive As Boolean
        For Each drive As DriveInfo In DriveInfo.GetDrives()
            If drive.DriveType = DriveType.Removable AndAlso drive.IsReady Then
                If drive.VolumeLabel = "C2C-USB" Then Driveletter = drive.Name : C2CDrive = True : Exit For ' identify the correct C2C drive
            End If
        Next drive
        If C2CDrive = False Then
            Me.Cursor = Cursors.Default
            Y = MsgBox("Proper C2C USB drive not installed.  Read from C: Drive?", MsgBoxStyle.YesNo)
            If Y = MsgBoxResult.Yes Then
                Driveletter = "C:\C2C\"
                If IO.Directory.Exists(Driveletter) = False Then
                    MsgBox("C2C does not exist on the C: drive.")
                    End
                End If
            Else
                End
                Exit Sub
            End If
        End If
        SLIfile = Driveletter & "Selected_Liturgy_Info.txt"
        If File.Exists(SLIfile) = True Then
            Dim objReader As New StreamReader(SLIfile)
            ' Read the Selected Liturgy Info file 
            SLIfile = Driveletter & "Selected_Liturgy_Info.txt"
            Line = objReader.ReadLine()
            Line2 = objReader.ReadLine()
            Line3 = objReader.ReadLine()
            No_of_Songs = objReader.ReadLine()
            objReader.Close()
        Else
            MsgBox("Info file does not exist")
            End
        End If
        ' The same play-selection form as the Runtime button.
        Runtime_Play_Selection.Show()
        Me.Hide() ' hides the starting menu
    End Sub

    Private Sub CTC_Practice_Click(sender As Object, e As EventArgs) Handles CTC_Practice.Click
        Practice_Login.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Uses the caller's thread throughout, so the network probes, the database query and the
    ''' dialog all happen during form load.
    ''' </summary>
    Private Sub CheckForUpdate()
        Dim appVersion As String = My.Application.Info.Version.ToString()
        
        ' Offline starts skip the check, and so do starts whose Open fails.
        If Not IsConnected() Then Return

        Dim ConString As String
        Dim Connection As New SqlConnection

        Dim query As String
        Dim Command As SqlCommand
        Dim Reader As SqlDataReader
        Dim MS_version As String

        Try
            ConString = "Data Source=sql.db.example;" _
               & "Initial Catalog=quabetro;" _
               & "User ID=YOUR_DB_USER;Password=YOUR_DB_PASSWORD;" _
               & "Encrypt=true;TrustServerCertificate=false"
            Connection.ConnectionString = ConString
            ' If Open fails, the method returns without showing the user anything; the error only
            ' reaches the debug output.
            Connection.Open()
        Catch ex As Exception
            Debug.WriteLine("Update check failed: " & ex.Message)
            Return
        End Try

        query = "Select Version FROM Version;"
        Command = New SqlCommand(query, Connection)
        Try
            Reader = Command.ExecuteReader()

            ' When the table has several rows, the value from the last row read wins. When it has
            ' none, MS_version stays Nothing, so New Version throws and the outer Catch swallows
            ' it.
            While Reader.Read()
                MS_version = Reader("Version")
            End While

            Dim storeVer As New Version(MS_version)
            Dim localVer As New Version(appVersion)

            If storeVer > localVer Then
                ' Invoke marshals the dialog onto the form's UI thread. From Load, that is already
                ' the current thread.
                Invoke(Sub()
                           Dim result = MessageBox.Show(
                               $"A newer version ({MS_version}) is available in the Microsoft Store." & Environment.NewLine & Environment.NewLine & "Would you like to update now?",
                               "Update Available",
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Information)


                           If result = DialogResult.Yes Then
                               ' UseShellExecute lets Windows hand the ms-windows-store URI to its
                               ' registered handler, which opens the Store product page.
                               Process.Start(New ProcessStartInfo("ms-windows-store://pdp/?productid=YOUR_PRODUCT_ID") With {.UseShellExecute = True})
                           End If
                       End Sub)
            End If
        Catch ex As Exception
            Debug.WriteLine("Update check failed: " & ex.Message)
        End Try
        ' Closing the connection closes the reader too.
        Connection.Close()

    End Sub

#End Region

    ''' <summary>
    ''' Returns True as soon as any stage succeeds, and False on every exception. The stages are the
    ''' local adapter check, then a ping to the configured address, then an HTTPS request.
    ''' </summary>
    Public Function IsConnected() As Boolean
        Try
            ' First: check local network availability (lightweight)
            If Not System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() Then
                Return False
            End If

            ' Ping the update-check address, a setting (this machine, 127.0.0.1, here)
            Try
                Using ping As New System.Net.NetworkInformation.Ping()
                    ' Waits up to 3000 ms. A reply with any status other than Success, such as a
                    ' timeout, falls through to the web check.
                    Dim reply = ping.Send(My.Settings.Update_Check_Address, 3000)
                    If reply IsNot Nothing AndAlso reply.Status = System.Net.NetworkInformation.IPStatus.Success Then
                        Return True
                    End If
                End Using
            Catch
                ' Ignore errors and continue to fallback check
            End Try

            ' Fallback: web check
            Try
                Using client As New Net.Http.HttpClient()
                    client.Timeout = TimeSpan.FromSeconds(5)
                    ' Blocks the caller for up to the 5-second timeout. Only a 2xx status counts
                    ' as connected, and exceptions such as a timeout or DNS failure return False.
                    Dim response = client.GetAsync("https://www.google.com").GetAwaiter().GetResult()
                    Return response.IsSuccessStatusCode
                End Using
            Catch
                Return False
            End Try

        Catch
            Return False
        End Try
    End Function

End Class
