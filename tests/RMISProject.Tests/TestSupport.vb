Imports System.IO
Imports System.Reflection
Imports System.Xml

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh database beside the program, the device stand-ins on free
''' loopback ports with COMn pointed at them, message boxes answered and recorded, and a pump for
''' the forms' timers. Tests start behind the licence check, at frmLogin or RMISMain. RMISMain is
''' hidden, never closed, in a test: its FormClosed ends the process.
''' </summary>
Public Module TestSupport

    ''' <summary>The texts of the message boxes shown since the last Reset, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>How the next message boxes are answered (Yes answers a Yes/No box, OK an OK box).</summary>
    Public Answer As DialogResult = DialogResult.Yes

    Private watcher As System.Windows.Forms.Timer
    Private ReadOnly boxType As Type = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)

    ''' <summary>The program's default form instances (My.Forms), as its own code reaches them.</summary>
    Friend ReadOnly Property Forms() As RMISProject.My.MyProject.MyForms
        Get
            Return RMISProject.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The checkout's root folder (the one holding RMISProject).</summary>
    Public Function RepoRoot() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(dir, "RMISProject"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return dir
    End Function

    ''' <summary>The program's database: Database/RMIS.db beside the program (the AppDomain base folder, where BaseDataLayer looks).</summary>
    Public Function DbFile() As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "RMIS.db")
    End Function

    ''' <summary>Runs SQL on the program's database; returns the first value of its first row (Nothing when none).</summary>
    Public Function Scalar(ByVal sql As String) As Object
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & DbFile())
            c.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(sql, c)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A new database (DbFile) made from RMIS.sql, the settings read from it, the BSAP unit kind
    ''' of a program start, cleared messages, no window left in the main window, and the
    ''' message box watcher running on this thread.
    ''' </summary>
    Public Sub Reset()
        If watcher Is Nothing Then
            watcher = New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler watcher.Tick, AddressOf CloseMessageBoxes
            watcher.Start()
        End If
        ' Windows an earlier test left in the main window are closed first, declining to save.
        Answer = DialogResult.No
        For Each child As Form In Forms.RMISMain.MdiChildren
            Try
                child.Close()
            Catch ex As Exception
            End Try
        Next
        Dim target As String = DbFile()
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        Mono.Data.Sqlite.SqliteConnection.ClearAllPools()
        If File.Exists(target) Then File.Delete(target)
        Dim psi As New ProcessStartInfo("sqlite3", "-bail """ & target & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True}
        Using p As Process = Process.Start(psi)
            p.StandardInput.Write(File.ReadAllText(Path.Combine(RepoRoot, "RMISProject", "src", "Database", "RMIS.sql")))
            p.StandardInput.Close()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("RMIS.sql did not load")
        End Using
        RMISProject.common.getConfig()
        ' The BSAP unit kind is the program's start state again (a test's MicroFlow or SMS unit does not carry over).
        BSAPCommon.MICROFLOW = False
        BSAPCommon.IsSMS = False
        Messages.Clear()
        Answer = DialogResult.Yes
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In Application.OpenForms
            If frm.GetType() Is boxType Then
                Messages.Add(CStr(boxType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)))
                Dim buttons = CType(boxType.GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), MessageBoxButtons)
                frm.DialogResult = If(buttons = MessageBoxButtons.OK, DialogResult.OK, Answer)
                frm.Close()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Runs the message loop for the given time, so the forms' timers and events run.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Runs the message loop until the condition holds or the time is up; returns the condition.</summary>
    Public Function PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 20000) As Boolean
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>Points COMn of the program's config (the test assembly's .config) at a value.</summary>
    Public Sub SetPort(ByVal n As Integer, ByVal value As String)
        Dim file As String = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
        Dim doc As New XmlDocument
        doc.Load(file)
        Dim settings As XmlNode = doc.SelectSingleNode("/configuration/appSettings")
        Dim entry As XmlElement = CType(settings.SelectSingleNode("add[@key='COM" & n & "']"), XmlElement)
        If entry Is Nothing Then
            entry = doc.CreateElement("add")
            entry.SetAttribute("key", "COM" & n)
            settings.AppendChild(entry)
        End If
        entry.SetAttribute("value", value)
        doc.Save(file)
    End Sub

    ''' <summary>A free TCP port on 127.0.0.1.</summary>
    Public Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    ''' <summary>Starts the BSAP stand-in on a free port with the given data file and points COM1 at it.</summary>
    Public Function StartBsap(ByVal dataFile As String) As StandIn
        Return New StandIn("BsapDevice.exe", 1, dataFile, "")
    End Function

    ''' <summary>Starts the ROC stand-in on a free port with the given data file and points COM2 at it.</summary>
    Public Function StartRoc(ByVal dataFile As String) As StandIn
        Return New StandIn("RocDevice.exe", 2, dataFile, """" & DbFile() & """")
    End Function

    ''' <summary>A data file under the stand-ins' folder (stubs/BsapDevice or stubs/RocDevice).</summary>
    Public Function StubFile(ByVal folder As String, ByVal name As String) As String
        Return Path.Combine(RepoRoot, "stubs", folder, name)
    End Function

    ''' <summary>A device stand-in process, stopped on Dispose.</summary>
    Public Class StandIn
        Implements IDisposable
        Public ReadOnly Port As Integer
        Private ReadOnly proc As Process

        Public Sub New(ByVal exe As String, ByVal comPort As Integer, ByVal dataFile As String, ByVal extra As String)
            Port = FreePort()
            Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe) & """ " & Port & " """ & dataFile & """ " & extra) With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            proc = Process.Start(psi)
            proc.BeginOutputReadLine()
            proc.BeginErrorReadLine()
            Dim until As Date = Now.AddSeconds(20)
            Do
                Try
                    Using c As New Net.Sockets.TcpClient("127.0.0.1", Port)
                    End Using
                    Exit Do
                Catch ex As Net.Sockets.SocketException
                    If Now > until OrElse proc.HasExited Then Throw New InvalidOperationException(exe & " did not start")
                    Threading.Thread.Sleep(100)
                End Try
            Loop
            SetPort(comPort, "127.0.0.1:" & Port)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Not proc.HasExited Then proc.Kill()
            proc.WaitForExit()
            If RMISProject.RMISMain.objComm.PortOpen Then RMISProject.RMISMain.objComm.PortOpen = False
        End Sub
    End Class

    ''' <summary>Logs in as Admin through the program's login form (every right, every page in the trees); RMISMain shows.</summary>
    Public Sub LogInAsAdmin()
        Using login As New frmLogin
            login.Show()
            login.txtUname.Text = "Admin"
            login.txtPassword.Text = "Admin"
            login.btnLogin.PerformClick()
        End Using
    End Sub

    ''' <summary>The control named so on a form, at any depth.</summary>
    Public Function Field(ByVal page As Form, ByVal name As String) As Control
        Return page.Controls.Find(name, True).First()
    End Function

    ''' <summary>Clicks the button named so on a form.</summary>
    Public Sub Click(ByVal page As Form, ByVal name As String)
        CType(Field(page, name), Button).PerformClick()
    End Sub

    ''' <summary>A key typed into a control, as its own KeyPress handlers see it; returns the key that stays (Chr(0): refused).</summary>
    Public Function Typed(ByVal box As Control, ByVal key As Char) As Char
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {e})
        Return e.KeyChar
    End Function

    ''' <summary>A double click on a control, as its own DoubleClick handlers see it.</summary>
    Public Sub DoubleClick(ByVal target As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next showing of a form's file dialog: enters the file name and presses Open/Save.</summary>
    Public Sub AnswerFileDialog(ByVal dialog As FileDialog, ByVal fileName As String)
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim answer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    Dim box = CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox)
                                    If box Is Nothing OrElse Not box.Visible Then Return
                                    answer.Stop()
                                    box.Text = fileName
                                    CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                                End Sub
        answer.Start()
    End Sub
End Module
