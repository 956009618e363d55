Imports System.Threading
Imports HarmonyLib

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: one UI thread for every form (the default instance of fMain lives there), the
''' program's settings folder, the device stand-in on a pseudo-terminal, answers for the modal
''' dialogs, and End recorded instead of ending the test process.
''' </summary>
Public NotInheritable Class Harness
    Implements IDisposable

    Public Const Link As String = "/dev/ttyUSB91"
    Public Shared Ended As Boolean
    Public Shared ReadOnly Dialogs As New List(Of String)
    Private Shared Marshaller As Control
    Private Shared AnswerTimer As Windows.Forms.Timer
    Private Shared ReadOnly Answers As New Queue(Of Tuple(Of String, Action(Of Form)))

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ixnovia-test")
    Public ReadOnly RegisterFile As String = Path.Combine(Folder, "registers.txt")
    Public ReadOnly LiveFile As String = Path.Combine(Folder, "live.txt")
    Public ReadOnly AppData As String
    Private Device As Process

    Shared Sub New()
        IxnoVia.MonoSerial.Patch()
        Call New Harmony("IxnoVia.Tests").Patch(AccessTools.Method(GetType(CompilerServices.ProjectData), "EndApp"), New HarmonyMethod(GetType(Harness), NameOf(RecordEnd)))
        ' The UI thread must not touch Harness while this type initializer runs.
        Dim ready As New ManualResetEvent(False)
        Dim c As Control = Nothing
        Dim ui As New Thread(Sub()
                                 c = New Control()
                                 c.CreateControl()
                                 Dim h As IntPtr = c.Handle
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ready.WaitOne()
        Marshaller = c
    End Sub

    ''' <summary>End is recorded, and nothing after it runs.</summary>
    Private Shared Function RecordEnd() As Boolean
        Ended = True
        Throw New OperationCanceledException("End")
    End Function

    ''' <summary>A fresh settings folder and device files; the program's module state as at start.</summary>
    Public Sub New(ParamArray settings As String())
        AppData = OnUi(Function() Application.UserAppDataPath)
        For Each f In {"settings", "debug.txt", "admin", "eeprom"}
            File.Delete(Path.Combine(AppData, f))
        Next
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        Directory.CreateDirectory(Folder)
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        File.Copy(Path.Combine(bin, "registers.txt"), RegisterFile)
        File.Copy(Path.Combine(bin, "live.txt"), LiveFile)
        File.WriteAllLines(Path.Combine(AppData, "settings"), {"[MAIN]", "language=en", "comport=" & Link}.Concat(settings))
        Ended = False
        Dialogs.Clear()
        OnUi(Sub() Answers.Clear())
        b_main.bDebug = False
        b_main.mRed = 0
        b_main.mRed1 = 0
        b_main.ID_1 = 128
        b_main.ID_2 = 129
    End Sub

    Public Shared Function OnUi(Of T)(ByVal f As Func(Of T)) As T
        Return DirectCast(Marshaller.Invoke(f), T)
    End Function

    Public Shared Sub OnUi(ByVal a As Action)
        Marshaller.Invoke(a)
    End Sub

    ''' <summary>The program's window as b_main reaches it: the default instance on the UI thread.</summary>
    Public Shared ReadOnly Property Main As fMain
        Get
            Return OnUi(Function() IxnoVia.My.MyProject.Forms.fMain)
        End Get
    End Property

    Public Shared Function Open() As fMain
        Return OnUi(Function()
                        Dim f As fMain = IxnoVia.My.MyProject.Forms.fMain
                        f.Show()
                        Return f
                    End Function)
    End Function

    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        While Not OnUi(condition)
            If Date.Now > until Then Throw New TimeoutException("condition not met")
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Connected: the parameters are read and live values are polled.</summary>
    Public Shared Function Connect() As fMain
        Dim f As fMain = Open()
        WaitFor(Function() Not f.gbScanning.Visible AndAlso f.txtIn41.Text <> "")
        Return f
    End Function

    ''' <summary>
    ''' The next modal dialog (message box, fComPort, fAZ, file dialog) is answered by clicking the
    ''' button with this text, after prepare has had the dialog; later calls answer the dialogs
    ''' that follow.
    ''' </summary>
    Public Shared Sub Answer(ByVal button As String, Optional ByVal prepare As Action(Of Form) = Nothing)
        OnUi(Sub()
                 Answers.Enqueue(Tuple.Create(button, prepare))
                 If AnswerTimer IsNot Nothing Then Return
                 AnswerTimer = New Windows.Forms.Timer With {.Interval = 100}
                 AddHandler AnswerTimer.Tick, AddressOf AnswerDialog
                 AnswerTimer.Start()
             End Sub)
    End Sub

    Private Shared Sub AnswerDialog(sender As Object, e As EventArgs)
        If Answers.Count = 0 Then Return
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf dialog Is fMain OrElse Not dialog.Visible Then Continue For
            Dim b As Button = Buttons(dialog).FirstOrDefault(Function(x) x.Visible AndAlso x.Text.Replace("&", "") = Answers.Peek().Item1)
            If b Is Nothing Then Continue For
            Dim prepare As Action(Of Form) = Answers.Dequeue().Item2
            Dialogs.Add(dialog.GetType().Name)
            If prepare IsNot Nothing Then prepare(dialog)
            b.PerformClick()
            Return
        Next
    End Sub

    Private Shared Function Buttons(ByVal c As Control) As IEnumerable(Of Button)
        Return c.Controls.OfType(Of Button)().Concat(c.Controls.Cast(Of Control)().SelectMany(AddressOf Buttons))
    End Function

    ''' <summary>Starts the device stand-in on Link with these options.</summary>
    Public Sub StartDevice(ParamArray options As String())
        File.Delete(Link)
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        Device = Process.Start(New ProcessStartInfo("mono", String.Join(" ", {Path.Combine(bin, "Device.exe"), "--link", Link, "--registers", RegisterFile, "--live", LiveFile}.Concat(options))) With {.UseShellExecute = False})
        Dim until As Date = Date.Now.AddSeconds(10)
        While Not File.Exists(Link) AndAlso Date.Now < until
            Thread.Sleep(50)
        End While
    End Sub

    Public Sub StopDevice()
        If Device IsNot Nothing AndAlso Not Device.HasExited Then Device.Kill()
        Device?.WaitForExit()
        File.Delete(Link)
    End Sub

    ''' <summary>Pauses or resumes the device process.</summary>
    Public Sub Signal(ByVal name As String)
        Process.Start("kill", "-" & name & " " & Device.Id.ToString()).WaitForExit()
    End Sub

    Public Sub SetRegister(ByVal i As Integer, ByVal value As String)
        Dim lines As String() = File.ReadAllLines(RegisterFile)
        lines(i) = value
        File.WriteAllLines(RegisterFile, lines)
    End Sub

    ''' <summary>Register i as the device stores it.</summary>
    Public Function Register(ByVal i As Integer) As String
        Return File.ReadAllLines(RegisterFile)(i)
    End Function

    Public Function Setting(ByVal key As String) As String
        Return File.ReadAllLines(Path.Combine(AppData, "settings")).Where(Function(l) l.StartsWith(key & "=")).Select(Function(l) l.Substring(key.Length + 1)).FirstOrDefault()
    End Function

    ''' <summary>Closes the window the way File > End does, and stops the device.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        OnUi(Sub()
                 Dim f As fMain = IxnoVia.My.MyProject.Forms.fMain
                 If Not f.IsDisposed Then f.Close()
                 If Not f.IsDisposed Then f.Dispose()
             End Sub)
        StopDevice()
    End Sub
End Class
