' Stand-in for the TFM/TPM air-flow controller on a serial line: a pseudo-terminal whose slave
' side is linked as a serial port name, answering the program's 6-byte requests.
' mono Device.exe [--link /dev/ttyUSB90] [--registers registers.txt] [--live live.txt]
'                 [--product 127,3] [--version 1,0]
Imports System.Runtime.InteropServices

Public Module Device

    <DllImport("libc")> Private Function grantpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function unlockpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function ptsname(ByVal fd As Integer) As IntPtr
    End Function
    <DllImport("libc")> Private Function open(ByVal path As String, ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function symlink(ByVal target As String, ByVal link As String) As Integer
    End Function

    Private Const O_RDWR As Integer = 2, O_NOCTTY As Integer = &H100
    Private Const TextFirst As Integer = 2, TextLast As Integer = 25, Count As Integer = 66

    Private RegisterFile As String = "registers.txt"
    Private LiveFile As String = "live.txt"
    Private Registers As String()
    Private LastUser As Byte() = {128, 128}

    Sub Main(ByVal args As String())
        Dim link As String = "/dev/ttyUSB90"
        Dim product As Byte() = {127, 3}, version As Byte() = {1, 0}
        For i As Integer = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--link" : link = args(i + 1)
                Case "--registers" : RegisterFile = args(i + 1)
                Case "--live" : LiveFile = args(i + 1)
                Case "--product" : product = ToBytes(args(i + 1))
                Case "--version" : version = ToBytes(args(i + 1))
            End Select
        Next
        Registers = File.ReadAllLines(RegisterFile).Take(Count).ToArray()

        ' posix_openpt is an open of /dev/ptmx; opened through FileStream, Mono knows the handle.
        Dim line As New FileStream("/dev/ptmx", FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Dim master As Integer = line.SafeFileHandle.DangerousGetHandle().ToInt32()
        If grantpt(master) <> 0 OrElse unlockpt(master) <> 0 Then Throw New IOException("no pseudo-terminal")
        Dim slave As String = Marshal.PtrToStringAnsi(ptsname(master))
        ' Holding the slave open keeps the master readable while the program has the port closed.
        open(slave, O_RDWR Or O_NOCTTY)
        File.Delete(link)
        If symlink(slave, link) <> 0 Then Throw New IOException("cannot link " & link)
        Console.WriteLine("device on " & link & " -> " & slave)

        Using line
            Dim request(5) As Byte
            Do
                Dim n As Integer = 0
                While n < 6
                    n += line.Read(request, n, 6 - n)
                End While
                Dim reply As Byte() = Answer(request, product, version)
                If reply IsNot Nothing Then
                    line.Write(reply, 0, reply.Length)
                    line.Flush()
                End If
            Loop
        End Using
    End Sub

    Private Function ToBytes(ByVal pair As String) As Byte()
        Return pair.Split(","c).Select(Function(s) Byte.Parse(s)).ToArray()
    End Function

    ''' <summary>The reply to one request, or Nothing for a request the device does not know.</summary>
    Private Function Answer(ByVal rq As Byte(), ByVal product As Byte(), ByVal version As Byte()) As Byte()
        Dim cmd As Byte = rq(0), [sub] As Byte = rq(1)
        Select Case cmd
            Case 137
                Select Case [sub]
                    Case 128 : Return {cmd, [sub], product(0), product(1)}
                    Case 129 : Return {cmd, [sub], version(0), version(1)}
                    Case 130
                        Dim reply As New List(Of Byte) From {cmd, [sub]}
                        For i As Integer = 0 To Count - 1
                            reply.AddRange(Word(i))
                        Next
                        reply.AddRange(LastUser)
                        Return reply.ToArray()
                    Case 131
                        Dim reply As New List(Of Byte) From {cmd, [sub]}
                        For Each v As Integer In LiveValues()
                            reply.Add(CByte(v \ 256))
                            reply.Add(CByte(v Mod 256))
                        Next
                        Return reply.ToArray()
                End Select
            Case 128
                Dim i As Integer = [sub] - 128
                If i >= 0 AndAlso i < Count Then
                    Registers(i) = If(i >= TextFirst AndAlso i <= TextLast, Chr(rq(4)) & Chr(rq(5)), (rq(4) * 256 + rq(5)).ToString())
                    LastUser = {rq(2), rq(3)}
                    File.WriteAllLines(RegisterFile, Registers)
                    Return {cmd, [sub], rq(4), rq(5)}
                End If
            Case 136
                Select Case [sub]
                    Case 128, 129 : Return {cmd, [sub], 0, 1}
                    Case 255
                        For i As Integer = 0 To Count - 1
                            Registers(i) = If(i >= TextFirst AndAlso i <= TextLast, "  ", "0")
                        Next
                        LastUser = {128, 128}
                        File.WriteAllLines(RegisterFile, Registers)
                        Return {cmd, [sub], 0, 1}
                End Select
        End Select
        Return Nothing
    End Function

    ''' <summary>Register i as its two bytes, high byte first.</summary>
    Private Function Word(ByVal i As Integer) As Byte()
        If i >= TextFirst AndAlso i <= TextLast Then
            Dim s As String = Registers(i).PadRight(2)
            Return {CByte(AscW(s(0))), CByte(AscW(s(1)))}
        End If
        Dim v As Integer = Integer.Parse(Registers(i))
        Return {CByte(v \ 256), CByte(v Mod 256)}
    End Function

    ''' <summary>
    ''' The nine live words from the live file, read again for every request: volume flow,
    ''' pressure (signed, sent with bit 14 as the minus sign), face velocity (1/100), status
    ''' bits, four voltages (1/100 V) and the raw value. Text after "#" is a comment.
    ''' </summary>
    Private Function LiveValues() As Integer()
        Dim v As Integer() = File.ReadAllLines(LiveFile).Select(Function(l) l.Split("#"c)(0).Trim()).
            Where(Function(l) l <> "").Select(Function(l) Integer.Parse(l)).Take(9).ToArray()
        If v(1) < 0 Then v(1) = -v(1) Or 16384
        Return v
    End Function

End Module
