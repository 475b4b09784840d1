Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one thread that owns the forms, as the program's own thread does (My.Forms
''' keeps its default forms a thread), records and answers the message boxes that the forms show,
''' and gives the tests an installed folder of their own with the Acrobat and Excel stand-ins on
''' PATH.
''' </summary>
Module Ui
    Public ReadOnly Repo As String = FindRepo()
    Public ReadOnly Config As String = Path.Combine(Path.GetTempPath(), "zenrifen-tests-" & Process.GetCurrentProcess().Id)
    Public ReadOnly Installed As String = Path.Combine(Config, "ZenriFen")
    Public Const KitPort As String = "/dev/ttyUSB9"
    ''' <summary>Each stand-in adds a line here for every file it is asked to open.</summary>
    Public ReadOnly Opened As String = Path.Combine(Config, "opened.txt")
    ''' <summary>"caption: text" of every message box shown since the test began.</summary>
    Public ReadOnly Boxes As New List(Of String)
    ''' <summary>The answer to a box by its caption; any other box is answered No (or closed).</summary>
    Public ReadOnly Answers As New Dictionary(Of String, DialogResult)
    Private ReadOnly Pending As New List(Of KeyValuePair(Of Func(Of Boolean), Action))
    Private ReadOnly Answered As New HashSet(Of Form)
    Private ReadOnly Work As New BlockingCollection(Of Action)

    Sub New()
        Directory.CreateDirectory(Installed)
        For Each file In Directory.GetFiles(Path.Combine(Repo, "src", "Installed"))
            IO.File.Copy(file, Path.Combine(Installed, Path.GetFileName(file)), True)
        Next
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Config)
        Environment.SetEnvironmentVariable("ZENRIFEN_OPENED", Opened)
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Repo, "stubs", "bin") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim thread As New Thread(AddressOf Serve) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
    End Sub

    Private Function FindRepo() As String
        Dim folder = Path.GetDirectoryName(GetType(Ui).Assembly.Location)
        Do Until Directory.Exists(Path.Combine(folder, "stubs"))
            folder = Path.GetDirectoryName(folder)
        Loop
        Return folder
    End Function

    Private Sub Serve()
        Dim watcher As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler watcher.Tick, AddressOf Watch
        watcher.Start()
        For Each job In Work.GetConsumingEnumerable()
            job()
        Next
    End Sub

    Private Sub Watch(sender As Object, e As EventArgs)
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            If Answered.Add(box) Then
                Boxes.Add(box.Text & ": " & box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                box.DialogResult = If(Answers.ContainsKey(box.Text), Answers(box.Text), DialogResult.No)
            End If
        Next
        For Each check In Pending.ToList()
            If check.Key.Invoke() AndAlso Pending.Remove(check) Then check.Value.Invoke()
        Next
    End Sub

    ''' <summary>Runs body on the forms' thread and waits for it.</summary>
    Sub Run(body As Action)
        Dim done As New ManualResetEventSlim
        Dim failure As ExceptionDispatchInfo = Nothing
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(If(TypeOf ex Is TargetInvocationException, ex.InnerException, ex))
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The forms did not finish.")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Opens the dashboard as My.Application starts it, with the module-wide state of a fresh start,
    ''' runs body on it and disposes every window afterwards: closing the dashboard would end the
    ''' process.
    ''' </summary>
    Sub WithDashboard(body As Action(Of Form1_Dashboard))
        Run(Sub()
                Boxes.Clear()
                Answers.Clear()
                Pending.Clear()
                Picbox_arrow.Clear()
                flag_ExtendedSensors = False
                flag_PremiumSensors = False
                flag_zenrifen_connected = True
                flagGame = False
                flag_all_gauges = False
                Dim dashboard = Global.ZenriFen.My.MyProject.Forms.Form1_Dashboard
                Try
                    dashboard.Show()
                    Application.DoEvents()
                    body(dashboard)
                Finally
                    For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                        form.Dispose()
                    Next
                    ' Default forms that were made but never shown are dropped too.
                    Dim forms = Global.ZenriFen.My.MyProject.Forms
                    For Each defaultForm In forms.GetType().GetProperties().Where(Function(p) p.CanWrite)
                        defaultForm.SetValue(forms, Nothing)
                    Next
                    Application.DoEvents()
                End Try
            End Sub)
    End Sub

    ''' <summary>Once condition holds, or the seconds are up, action runs while the forms pump messages.</summary>
    Sub Once(condition As Func(Of Boolean), action As Action, Optional seconds As Integer = 20)
        Dim deadline = Now.AddSeconds(seconds)
        Pending.Add(New KeyValuePair(Of Func(Of Boolean), Action)(Function() condition() OrElse Now > deadline, action))
    End Sub

    ''' <summary>Clicks Read, lets the dashboard read until done holds, then clicks Stop.</summary>
    Sub ReadUntil(dashboard As Form1_Dashboard, done As Func(Of Boolean), Optional seconds As Integer = 20)
        Once(done, Sub() dashboard.ButtonStopSerial.PerformClick(), seconds)
        dashboard.ButtonReadSerial.PerformClick()
    End Sub

    ''' <summary>Pumps the forms' messages until condition holds or the seconds are up.</summary>
    Sub Pump(condition As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim deadline = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Raises an event of a control the way a user's click or key does.</summary>
    Sub Raise(control As Control, method As String, args As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(control, {args})
    End Sub

    ''' <summary>
    ''' Sends a key to a control as the message loop does: first to its pre-processing, then, unless
    ''' that takes it, to its window procedure.
    ''' </summary>
    Sub Press(control As Control, key As Keys)
        Dim message = Windows.Forms.Message.Create(control.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        If control.PreProcessControlMessage(message) <> PreProcessControlState.MessageProcessed Then
            control.GetType().GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {message})
        End If
    End Sub

    Sub Click(control As Control)
        Raise(control, "OnClick", EventArgs.Empty)
    End Sub

    Function Sensor(dashboard As Form1_Dashboard) As Form1_Dashboard.MySensor
        Return Field(dashboard, "Sensor")
    End Function

    ''' <summary>
    ''' Runs body while the kit stand-in writes these lines to KitPort every 20 ms; body may end
    ''' the kit early.
    ''' </summary>
    Sub WithKit(lines As IEnumerable(Of String), body As Action(Of Process))
        Dim file = Path.Combine(Config, "kit.txt")
        IO.File.WriteAllLines(file, lines)
        IO.File.Delete(KitPort)
        Dim kit = Process.Start(New ProcessStartInfo("python3", String.Format("""{0}"" ""{1}"" {2} 0.02", Path.Combine(Repo, "stubs", "kit", "kit.py"), file, KitPort)) With {.UseShellExecute = False})
        Try
            Do Until IO.File.Exists(KitPort) OrElse kit.HasExited
                Thread.Sleep(10)
            Loop
            body(kit)
        Finally
            If Not kit.HasExited Then kit.Kill()
            kit.WaitForExit()
        End Try
    End Sub

    ''' <summary>The kit's Basic lines: the Basic sample rows behind the header fields.</summary>
    Function BasicKitLines() As IEnumerable(Of String)
        Return IO.File.ReadAllLines(Path.Combine(Installed, "ZenriFen_samplefile.log")).Select(Function(row) "ZenriFen_Basic,1.8.0227," & row)
    End Function

    Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function
End Module
