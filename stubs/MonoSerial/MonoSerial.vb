' Stand-in for what Mono's System.IO.Ports.SerialPort lacks on Linux: it raises DataReceived,
' keeps ReceivedBytesThreshold and skips the DTR/RTS ioctls that fail on a pseudo-terminal.
' Start: mono MonoSerial.exe <path>/IxnoVia.exe (MonoSerial.exe and 0Harmony.dll beside it).
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Threading

Public Module MonoSerial

    Private ReadOnly Thresholds As New ConditionalWeakTable(Of SerialPort, StrongBox(Of Integer))

    Function Main(ByVal args As String()) As Integer
        Dim exe As String = IO.Path.GetFullPath(args(0))
        Dim setup As New AppDomainSetup With {.ApplicationBase = IO.Path.GetDirectoryName(exe)}
        Dim domain As AppDomain = AppDomain.CreateDomain(IO.Path.GetFileNameWithoutExtension(exe), Nothing, setup)
        domain.DoCallBack(AddressOf Patch)
        Return domain.ExecuteAssembly(exe, args.Skip(1).ToArray())
    End Function

    ''' <summary>Patches SerialPort in the calling AppDomain.</summary>
    Public Sub Patch()
        Dim h As New Harmony("IxnoVia.MonoSerial")
        Dim port As Type = GetType(SerialPort)
        h.Patch(AccessTools.PropertyGetter(port, "ReceivedBytesThreshold"), New HarmonyMethod(GetType(MonoSerial), NameOf(GetThreshold)))
        h.Patch(AccessTools.PropertySetter(port, "ReceivedBytesThreshold"), New HarmonyMethod(GetType(MonoSerial), NameOf(SetThreshold)))
        h.Patch(AccessTools.Method(port.Assembly.GetType("System.IO.Ports.SerialPortStream"), "SetSignal"), New HarmonyMethod(GetType(MonoSerial), NameOf(SkipSignal)))
        h.Patch(AccessTools.Method(port, "Open"), postfix:=New HarmonyMethod(GetType(MonoSerial), NameOf(StartDataReceived)))
    End Sub

    Private Function Threshold(ByVal port As SerialPort) As StrongBox(Of Integer)
        Return Thresholds.GetValue(port, Function(p) New StrongBox(Of Integer)(1))
    End Function

    Private Function GetThreshold(ByVal __instance As SerialPort, ByRef __result As Integer) As Boolean
        __result = Threshold(__instance).Value
        Return False
    End Function

    Private Function SetThreshold(ByVal __instance As SerialPort, ByVal value As Integer) As Boolean
        If value <= 0 Then Throw New ArgumentOutOfRangeException("value")
        Threshold(__instance).Value = value
        Return False
    End Function

    Private Function SkipSignal() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Raises DataReceived (Chars) on a background thread whenever BytesToRead reaches the
    ''' threshold, until the port closes, as Windows does on a pool thread.
    ''' </summary>
    Private Sub StartDataReceived(ByVal __instance As SerialPort)
        Dim port As SerialPort = __instance
        Dim raise As MethodInfo = AccessTools.Method(GetType(SerialPort), "OnDataReceived", {GetType(SerialDataReceivedEventArgs)})
        Dim args As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {SerialData.Chars}, Nothing)
        Dim t As New Thread(
            Sub()
                Try
                    ' A port closed and opened again has a new stream and a new thread.
                    Dim stream As IO.Stream = port.BaseStream
                    While port.IsOpen AndAlso port.BaseStream Is stream
                        If port.BytesToRead >= Threshold(port).Value Then
                            raise.Invoke(port, {args})
                        Else
                            Thread.Sleep(5)
                        End If
                    End While
                Catch ex As Exception
                    ' the port was closed under the thread
                End Try
            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

End Module
