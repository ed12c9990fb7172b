Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs a test as the program runs: on the one UI thread (Mono's WinForms posts background results to the
' first one), with new default form instances, in a temporary working folder that stands for the installed
' machine, with a temporary registry and the activation server stand-in listening. Message boxes are closed
' as they open and their texts kept.
Friend Class Machine
    Public Const Key As String = "HKEY_LOCAL_MACHINE\Software\MireDor\IntelligetLock"
    Private Const Loc As String = "C:\ProgramData\MireDor\IntelligentLock\loc\"
    Private Const DefaultData As String = "update" & vbTab & "1"
    Private Shared ReadOnly queue As New Concurrent.BlockingCollection(Of Action)

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "activelock-test-" & Guid.NewGuid().ToString("N"))
    Private server As Process

    Shared Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), "activelock-registry-" & Guid.NewGuid().ToString("N")))
        Dim ui As New Thread(Sub()
                                 For Each work As Action In queue.GetConsumingEnumerable()
                                     work()
                                 Next
                             End Sub) With {.IsBackground = True}
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
    End Sub

    Public Shared Sub Run(test As Action(Of Machine))
        Dim failure As Exception = Nothing
        Dim finished As New ManualResetEventSlim()
        queue.Add(Sub()
                      Try
                          Dim m As New Machine()
                          m.RunHere(test)
                      Catch ex As Exception
                          failure = ex
                      End Try
                      finished.Set()
                  End Sub)
        finished.Wait()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub RunHere(test As Action(Of Machine))
        Dim home As String = Environment.CurrentDirectory
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("Software\MireDor", False)
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 50}
        Dim closed As New HashSet(Of Form)
        AddHandler closer.Tick, Sub() CloseMessageBoxes(closed)
        closer.Start()
        Try
            Serve()
            test(Me)
        Finally
            WaitFor(Function() Not Application.OpenForms.Cast(Of Form)().Any(AddressOf Busy))
            closer.Dispose()
            For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                form.Dispose()
            Next
            For Each instance As PropertyInfo In Forms.GetType().GetProperties().Where(Function(p) GetType(Form).IsAssignableFrom(p.PropertyType))
                instance.SetValue(Forms, Nothing)
            Next
            StopServer()
            Environment.CurrentDirectory = home
            Directory.Delete(folder, True)
        End Try
    End Sub

    Private Sub CloseMessageBoxes(closed As HashSet(Of Form))
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If form.GetType().Name = "MessageBoxForm" AndAlso closed.Add(form) Then
                Dim text As FieldInfo = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(CStr(text.GetValue(form)))
                form.BeginInvoke(New MethodInvoker(AddressOf form.Close))
            End If
        Next
    End Sub

    ' A form whose background lookup is still running.
    Private Shared Function Busy(form As Form) As Boolean
        Dim field As FieldInfo = form.GetType().GetField("_BackgroundWorker1", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return field IsNot Nothing AndAlso CType(field.GetValue(form), ComponentModel.BackgroundWorker).IsBusy
    End Function

    ' (Re)starts the activation server stand-in with the default data and these rows.
    Public Sub Serve(ParamArray rows As String())
        StopServer()
        Dim data As String = Path.Combine(folder, "activation.data")
        File.WriteAllLines(data, {DefaultData}.Concat(rows))
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ActivationServer.exe")
        server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & data & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        ' It says that it listens once it does; a server that cannot take the port ends instead.
        If server.StandardOutput.ReadLine() Is Nothing Then Throw New InvalidOperationException("The activation server stand-in did not start.")
    End Sub

    Public ReadOnly Property ServerData As String
        Get
            Return File.ReadAllText(Path.Combine(folder, "activation.data"))
        End Get
    End Property

    Public Sub StopServer()
        If server Is Nothing Then Return
        If Not server.HasExited Then server.Kill()
        server.WaitForExit()
        server = Nothing
        ' Connections to the stopped server are dead; a program started anew would have none.
        Data.SqlClient.SqlConnection.ClearAllPools()
    End Sub

    Public Sub Write(name As String, text As String)
        File.WriteAllText(Loc & name, text)
    End Sub

    ' The text of a file the program keeps, or Nothing when there is none.
    Public Function Read(name As String) As String
        Return If(File.Exists(Loc & name), File.ReadAllText(Loc & name), Nothing)
    End Function

    Public ReadOnly Property Forms As Global.ACTIVELOCK.My.MyProject.MyForms
        Get
            Return Global.ACTIVELOCK.My.MyProject.Forms
        End Get
    End Property

    Public Sub TrialStarted(daysAgo As Integer)
        Microsoft.Win32.Registry.SetValue(Key, "lic", Date.Today.AddDays(-daysAgo).ToString("yyyy-MM-dd"))
    End Sub

    Public Function WaitFor(condition As Func(Of Boolean), Optional milliseconds As Integer = 10000) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(10)
        Loop While watch.ElapsedMilliseconds < milliseconds
        Return condition()
    End Function

    Public Sub Pump(milliseconds As Integer)
        WaitFor(Function() False, milliseconds)
    End Sub

    ' What a click on a label or a picture does: its Click handlers run.
    Public Shared Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Public Shared Sub Tick(timer As System.Windows.Forms.Timer)
        GetType(System.Windows.Forms.Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
    End Sub
End Class
