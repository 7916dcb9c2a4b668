Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports SwitchexForms = Switchex.My.MyProject

''' <summary>
''' Runs every Public Sub of the modules whose names end in Tests, one at a time on this thread,
''' as the program's forms need. Application.StartupPath is this folder: each test starts there
''' from a fresh copy of the shipped database, with no forms open and the settings at their
''' defaults. Dialogs are answered by a timer on the same thread while they are shown.
''' </summary>
Module Harness
    Public ReadOnly Folder As String = Application.StartupPath
    Public ReadOnly Game As String = Path.Combine(Folder, "game")
    Public ReadOnly VersionFile As String = Path.Combine(Folder, "published-version")
    Private ReadOnly answers As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private unanswered As String
    Private waitingSince As Date = Date.MaxValue

    <STAThread()>
    Sub Main()
        Dim server As Process = StartUpdateServer()
        Dim answerer As New Timer With {.Interval = 100}
        AddHandler answerer.Tick, AddressOf AnswerDialogs
        answerer.Start()
        Dim passed, failed As Integer
        For Each test In From t In GetType(Harness).Assembly.GetTypes() Where t.Name.EndsWith(If(Environment.GetEnvironmentVariable("ONLY"), "Tests"))
                         From m In t.GetMethods(BindingFlags.Public Or BindingFlags.Static) Order By t.Name, m.MetadataToken Select m
            Try
                Reset()
                test.Invoke(Nothing, Nothing)
                Check(unanswered Is Nothing, "dialog: " & unanswered)
                Check(answers.Count = 0, answers.Count & " expected dialog(s) never shown")
                passed += 1
                Console.WriteLine("PASS " & test.DeclaringType.Name & "." & test.Name)
            Catch ex As Exception
                failed += 1
                Console.WriteLine("FAIL " & test.DeclaringType.Name & "." & test.Name & ": " & If(ex.InnerException, ex).ToString() & If(unanswered Is Nothing, "", vbLf & "  dialog: " & unanswered))
            End Try
        Next
        server.Kill()
        Console.WriteLine(passed & " passed, " & failed & " failed")
        ' Mono's browser and dialogs leave threads that would keep the process alive.
        Environment.Exit(If(failed = 0, 0, 1))
    End Sub

    ''' <summary>
    ''' The update server stand-in, reached as the HTTP proxy, publishes the program's own version
    ''' unless a test says otherwise.
    ''' </summary>
    Private Function StartUpdateServer() As Process
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        File.WriteAllText(VersionFile, GetType(Switchex.frmMain).Assembly.GetName().Version.ToString())
        Dim server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Folder, "UpdateServer.exe") & """ " & port & " """ & VersionFile & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        server.StandardOutput.ReadLine()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        Return server
    End Function

    Private Sub Reset()
        With SwitchexForms.Forms
            .frmMain = Nothing : .frmAdd = Nothing : .frmEditServer = Nothing
            .frmOptions = Nothing : .AboutBox1 = Nothing : .frmBrowser = Nothing
        End With
        answers.Clear()
        unanswered = Nothing
        Switchex.My.MySettings.Default.Reset()
        ' The timer's check at start has a test of its own; the other tests run without it.
        Switchex.My.MySettings.Default.vUpdates = False
        For Each name In {"WoWServer.mdb", "WoWServer.bak", "version.txt"}
            File.Delete(Path.Combine(Folder, name))
        Next
        If Directory.Exists(Game) Then Directory.Delete(Game, True)
        Directory.CreateDirectory(Game)
        File.Copy(Path.Combine(Folder, "WoWServer.pristine"), Path.Combine(Folder, "WoWServer.mdb"))
    End Sub

    ''' <summary>
    ''' The next modal dialog shown gets this answer. Answers are used in the order they are given.
    ''' </summary>
    Public Sub Answer(ByVal action As Action(Of Form))
        answers.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.Modal, action))
    End Sub

    ''' <summary>
    ''' Once a form of type T is shown, modal or not, the action runs on it.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        answers.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) action(CType(f, T))))
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        Dim shown = (From f In Application.OpenForms.Cast(Of Form)() Where f.Visible).ToList()
        If answers.Count > 0 Then
            Dim target = shown.LastOrDefault(answers.Peek().Key)
            If target IsNot Nothing Then
                Dim act = answers.Dequeue().Value
                waitingSince = Date.MaxValue
                Try
                    act(target)
                Catch ex As Exception
                    ' A failed answer fails the test; the dialog is closed so that the test goes on.
                    unanswered = If(unanswered, "'" & Message(target) & "' answered with: " & ex.Message)
                    target.DialogResult = DialogResult.Cancel
                End Try
                Return
            End If
        End If
        ' A modal dialog left unanswered for long is one no test expected: it is noted and closed.
        Dim stray = shown.LastOrDefault(Function(f) f.Modal)
        If stray Is Nothing Then
            waitingSince = Date.MaxValue
        ElseIf waitingSince = Date.MaxValue Then
            waitingSince = Now
        ElseIf (Now - waitingSince).TotalSeconds > 10 Then
            unanswered = If(unanswered, "'" & Message(stray) & "' was not expected")
            stray.DialogResult = DialogResult.Cancel
            waitingSince = Date.MaxValue
        End If
    End Sub

    ''' <summary>
    ''' The text of a message box; for any other form, its title.
    ''' </summary>
    Public Function Message(ByVal box As Form) As String
        Dim text = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(text Is Nothing, box.Text, CStr(text.GetValue(box)))
    End Function

    ''' <summary>
    ''' Clicks the button with this caption on a message box, input box or file or colour dialog.
    ''' </summary>
    Public Sub Click(ByVal box As Form, ByVal caption As String)
        Dim button = AllControls(box).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = caption)
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' Answers a message box: checks its text, then clicks the button.
    ''' </summary>
    Public Sub Reply(ByVal expected As String, ByVal caption As String)
        Answer(Sub(box)
                   Equal(expected, Message(box), "message")
                   Click(box, caption)
               End Sub)
    End Sub

    ''' <summary>
    ''' Answers an open-file dialog with this file, as a user types it into the file name box.
    ''' </summary>
    Public Sub Pick(ByVal file As String)
        Answer(Sub(box)
                   AllControls(box).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   Click(box, "Open")
               End Sub)
    End Sub

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>
    ''' Shows the main window, as the program does at start, and lets its load finish.
    ''' </summary>
    Public Function StartMain() As Switchex.frmMain
        Dim main = SwitchexForms.Forms.frmMain
        main.Show()
        Pump(200)
        Return main
    End Function

    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs a statement on WoWServer.mdb, or reads the first column of a query's rows.
    ''' </summary>
    Public Sub Sql(ByVal statement As String, ByVal ParamArray values() As Object)
        Dim connection = Open()
        Dim command As New ADODB.Command With {.ActiveConnection = connection, .CommandText = statement}
        command.Execute(, values)
        connection.Close()
    End Sub

    Public Function Rows(ByVal query As String) As List(Of String)
        Dim connection = Open()
        Dim result As New ADODB.Recordset With {.ActiveConnection = connection}
        result.Open(query)
        Rows = New List(Of String)
        Do Until result.EOF
            Rows.Add(CStr(result.Fields(query.Split(" "c, ","c)(1)).Value))
            result.MoveNext()
        Loop
        connection.Close()
    End Function

    Private Function Open() As ADODB.Connection
        Open = New ADODB.Connection With {.ConnectionString = "Data Source=" & Path.Combine(Folder, "WoWServer.mdb")}
        Open.Open()
    End Function

    ''' <summary>
    ''' The grid's column of values, as shown, top to bottom.
    ''' </summary>
    Public Function Column(ByVal main As Switchex.frmMain, ByVal index As Integer) As String
        Return String.Join(",", From r In main.dgvServer.Rows.Cast(Of DataGridViewRow)() Select CStr(r.Cells(index).Value))
    End Function

    Public Sub Check(ByVal condition As Boolean, ByVal what As String)
        If Not condition Then Throw New Exception(what)
    End Sub

    Public Sub Equal(ByVal expected As Object, ByVal actual As Object, ByVal what As String)
        If Not Object.Equals(expected, actual) Then Throw New Exception(what & ": expected <" & CStr(expected) & "> but was <" & CStr(actual) & ">")
    End Sub

    <DllImport("libc")> Private Function readlink(ByVal path As String, ByVal buffer As Byte(), ByVal size As Integer) As Integer
    End Function

    ''' <summary>
    ''' How many of this process's open files are WoWServer.mdb: each open connection holds one.
    ''' </summary>
    Public Function OpenDatabaseFiles() As Integer
        Dim target(4095) As Byte
        Return Directory.GetFiles("/proc/self/fd").Count(Function(fd) Text.Encoding.UTF8.GetString(target, 0, Math.Max(0, readlink(fd, target, target.Length))).EndsWith(Path.DirectorySeparatorChar & "WoWServer.mdb"))
    End Function

    <DllImport("libc")> Private Function dup(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function dup2(ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    End Function
    <DllImport("libc", EntryPoint:="open")> Private Function OpenFile(ByVal path As String, ByVal flags As Integer, ByVal mode As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function close(ByVal fd As Integer) As Integer
    End Function

    ''' <summary>
    ''' What the programs that the action starts write to standard output, which they share with
    ''' this process, within a few seconds.
    ''' </summary>
    Public Function ChildOutput(ByVal action As Action) As String
        Dim capture = Path.Combine(Folder, "child-output")
        Console.Out.Flush()
        Dim saved = dup(1)
        Dim fd = OpenFile(capture, &H241, &H1A4)
        dup2(fd, 1)
        close(fd)
        Try
            action()
            Dim until = Now.AddSeconds(10)
            Do While Now < until AndAlso File.ReadAllText(capture) = ""
                Pump(100)
            Loop
        Finally
            dup2(saved, 1)
            close(saved)
        End Try
        Return File.ReadAllText(capture).Trim()
    End Function
End Module
