Imports System.IO
Imports System.Threading
Imports Mono.Data.Sqlite
Imports QuabeTro.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test's own working folder and database (Schema.sql plus the test's rows), its form work on
''' one thread of its own (My.Forms keeps its instances per thread), and the answers to the message
''' boxes the program shows, whose texts it keeps in Shown.
''' </summary>
Public Class Harness
    Public ReadOnly Folder As String
    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)

    Public Sub New(Optional rows As String = "")
        Folder = Path.Combine(Path.GetTempPath(), "quabetro-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Environment.SetEnvironmentVariable("QUABETRO_DB_DIR", Folder)
        Directory.SetCurrentDirectory(Folder)
        Execute(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema.sql")) & rows)
    End Sub

    Public Sub Execute(sql As String)
        Using Connection As New SqliteConnection("Data Source=" & Path.Combine(Folder, "quabetro.db") & ";Version=3")
            Connection.Open()
            Using Command As New SqliteCommand(sql, Connection)
                Command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The rows of a query, each as its columns' values joined with "|".</summary>
    Public Function Query(sql As String) As List(Of String)
        Dim Rows As New List(Of String)
        Using Connection As New SqliteConnection("Data Source=" & Path.Combine(Folder, "quabetro.db") & ";Version=3")
            Connection.Open()
            Using Command As New SqliteCommand(sql, Connection), Reader = Command.ExecuteReader()
                While Reader.Read()
                    Dim Values(Reader.FieldCount - 1) As Object
                    Reader.GetValues(Values)
                    Rows.Add(String.Join("|", Values))
                End While
            End Using
        End Using
        Return Rows
    End Function

    ''' <summary>
    ''' Runs the form work on a thread of its own, answering each message box in turn: the next
    ''' queued answer, else OK (or No where OK isn't offered).
    ''' </summary>
    Public Sub Run(work As Action)
        Dim Failure As Exception = Nothing
        Dim Worker As New Thread(
            Sub()
                Dim Watch As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler Watch.Tick, Sub() Answer()
                Watch.Start()
                Try
                    work()
                Catch ex As Exception
                    Failure = ex
                Finally
                    Watch.Stop()
                    For Each Open In Application.OpenForms.Cast(Of Form)().ToList()
                        Open.Dispose()
                    Next
                End Try
            End Sub)
        Worker.SetApartmentState(ApartmentState.STA)
        Worker.Start()
        Worker.Join()
        If Failure IsNot Nothing Then Throw New Exception("Form work failed: " & Failure.Message, Failure)
    End Sub

    Private Sub Answer()
        For Each Open In Application.OpenForms.Cast(Of Form)().ToList()
            If Open.GetType().Name = "PopupWindow" AndAlso Open.Tag Is Nothing Then
                Open.Tag = "seen"
                Shown.Add(Open.Text & ": " & Open.Controls(0).Text)
            End If
            If Open.GetType().Name <> "MessageBoxForm" OrElse Not Open.Visible Then Continue For
            Dim Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            Shown.Add(CStr(Open.GetType().GetField("msgbox_text", Flags).GetValue(Open)))
            Dim Buttons = CType(Open.GetType().GetField("msgbox_buttons", Flags).GetValue(Open), MessageBoxButtons)
            If Answers.Count > 0 Then
                Open.DialogResult = Answers.Dequeue()
            Else
                Open.DialogResult = If(Buttons = MessageBoxButtons.OK, DialogResult.OK, DialogResult.No)
            End If
        Next
    End Sub

    ''' <summary>A list box's items as text.</summary>
    Public Shared Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
    End Function

    ''' <summary>Logs in through the Login form, as a user does.</summary>
    Public Shared Sub Log_In(member As String, password As String)
        MyProject.Forms.Login.Show()
        MyProject.Forms.Login.TextBox1.Text = member
        MyProject.Forms.Login.TextBox2.Text = password
        MyProject.Forms.Login.btnLogin.PerformClick()
    End Sub

End Class
