Imports System.Threading

''' <summary>
''' The serial link with the device stand-in: change comport, connect, live values, apply,
''' device commands, timeout, start/stop, and the debug and user-ID files.
''' </summary>
Public Class DeviceTests

    <Fact>
    Public Sub ConnectReadsProductVersionAndParameters()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            Harness.OnUi(
                Sub()
                    ' "1.0" is the stub's default version bytes {1,0}. "not initialised" matches
                    ' the stub's starting last-user bytes 128,128, which it sends after the 66
                    ' register words of a 137/130 reply.
                    Assert.Equal({"1.0", "not initialised", "8193", "120"}, {f.txtIn43.Text, f.lblLastUser.Text, f.txt26.Text, f.txt27.Text})
                    Assert.True(f.cmdAZ.Enabled AndAlso f.cmdServiceTimeReset.Enabled AndAlso f.SaveParametersToolStripMenuItem.Enabled)
                    Assert.Equal(250, f.t_Interval.Interval)
                End Sub)
            ' A reply shorter than the threshold stays in the buffer; it is not taken as complete.
            Harness.WaitFor(Function()
                                ' Polling is switched off again on every check until no request is
                                ' waiting. The hand-sent request below then gets the only reply on
                                ' the line.
                                f.t_Interval.Enabled = False
                                Return Not f.t_TimeOut.Enabled
                            End Function)
            Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
            ' The stub answers 137/128 with four bytes: command, sub-command and the two product
            ' bytes.
            Harness.OnUi(Sub() GetType(fMain).GetMethod("Send6Bytes", flags).Invoke(f, New Object() {CByte(137), CByte(128), b_main.ID_1, b_main.ID_2, CByte(0), CByte(0), 20}))
            Harness.WaitFor(Function() f.SerialPort1.BytesToRead = 4)
            ' SerialDataReceivedEventArgs has only a non-public constructor, so it is built by
            ' reflection, as MonoSerial does for its own DataReceived events.
            Dim chars As Object = Activator.CreateInstance(GetType(IO.Ports.SerialDataReceivedEventArgs), flags, Nothing, {IO.Ports.SerialData.Chars}, Nothing)
            GetType(fMain).GetMethod("SerialPort1_DataReceived", flags).Invoke(f, {f.SerialPort1, chars})
            ' The handler runs on the test thread with the four bytes buffered. Afterwards the
            ' program state is still 3 and all four bytes are still unread.
            Assert.Equal({3, 4}, {b_main.nActProgState, Harness.OnUi(Function() f.SerialPort1.BytesToRead)})
        End Using
    End Sub

    ''' <summary>
    ''' The three cases start the device stub with another product pair, the pair 128,129, or
    ''' another version, each given as "a,b" and parsed into two bytes. Every case ends the program
    ''' after one message box and leaves txt27 empty. For 128,129 the stored comport is expected to
    ''' be empty; the other two cases expect "/dev/ttyUSB91".
    ''' </summary>
    <Theory>
    <InlineData("--product", "100,3", "/dev/ttyUSB91")>
    <InlineData("--product", "128,129", "")>
    <InlineData("--version", "2,0", "/dev/ttyUSB91")>
    Public Sub ConnectRefusesAnotherProductAModemOrAnotherVersion(ByVal name As String, ByVal value As String, ByVal port As String)
        Using h As New Harness()
            h.StartDevice(name, value)
            Harness.Answer("OK")
            Dim f As fMain = Harness.Open()
            Harness.WaitFor(Function() Harness.Ended)
            Assert.Equal({"MessageBoxForm"}, Harness.Dialogs)
            Assert.Equal(port, h.Setting("comport"))
            Assert.Equal("", Harness.OnUi(Function() f.txt27.Text))
        End Using
    End Sub

    <Fact>
    Public Sub LiveValuesShowWithTextsAndColours()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            Harness.OnUi(
                Sub()
                    ' The pressure "-25" reaches the program as 25 with bit 14 set, because the
                    ' stub sends a negative pressure that way. Face velocity is sent in
                    ' hundredths, so 48 shows as "0.48".
                    Assert.Equal({"120", "-25", "0.48"}, {f.txtIn15.Text, f.txtIn16.Text, f.txtIn17.Text})
                    Assert.Equal({f.lblMV2.Text, "< 500 mm", f.lblDoorClosed.Text}, {f.lblDI01.Text, f.lblDI02.Text, f.lblDI03.Text})
                    Assert.Equal({f.lblActive.Text, f.lblNotActive.Text}, {f.lblDO1.Text, f.lblDO2.Text})
                    Assert.Equal({Color.Red, Color.LightGreen}, {f.lblAlarm.BackColor, f.lblMDTfault.BackColor})
                    ' Voltages are sent in 1/100 V, for example 250 shows as "2.50". "733" is the
                    ' raw value, the ninth live word.
                    Assert.Equal({"2.50", "5.00", "1.25", "0.30", "0.30", "733"}, {f.txtIn39.Text, f.txtIn40.Text, f.txtIn37.Text, f.txtIn38.Text, f.txtOffset.Text, f.txtIn41.Text})
                End Sub)
            ' The stub reads the live file again for each request, so this takes effect on the
            ' next poll. The new words are flow 10, pressure +25, velocity 100 ("1.00"), status
            ' 1942, four zero voltages and raw 1.
            File.WriteAllLines(h.LiveFile, {"10", "25", "100", "1942", "0", "0", "0", "0", "1"})
            ' The raw value is the last word, so seeing "1" means a full reply from the new file
            ' has been shown.
            Harness.WaitFor(Function() f.txtIn41.Text = "1")
            Harness.OnUi(
                Sub()
                    Assert.Equal({"10", "25", "1.00"}, {f.txtIn15.Text, f.txtIn16.Text, f.txtIn17.Text})
                    Assert.Equal({f.lblMV1.Text, "> 500 mm", f.lblDoorOpen.Text}, {f.lblDI01.Text, f.lblDI02.Text, f.lblDI03.Text})
                    Assert.Equal({f.lblNotActive.Text, f.lblActive.Text, f.lblActive.Text}, {f.lblDO1.Text, f.lblDO2.Text, f.lblDO5.Text})
                    Assert.Equal({Color.Yellow, Color.Red}, {f.lblAlarm.BackColor, f.lblMDTfault.BackColor})
                End Sub)
            Harness.WaitFor(Function() f.lblLED.BackColor = Color.LightGreen)
        End Using
    End Sub

    <Fact>
    Public Sub ApplyWritesExactlyTheDirtyRegisters()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            Dim before As String() = File.ReadAllLines(h.RegisterFile)
            Harness.OnUi(Sub() f.txtIn03.Text = "150")
            Harness.OnUi(Sub() f.txtIn00.Text = "Lab 2")
            Harness.OnUi(Sub() f.cmdApply.PerformClick())
            ' The wait form is checked straight after the click, while the writes are still going
            ' on.
            Assert.True(Harness.OnUi(Function() Application.OpenForms.OfType(Of fWait)().Any()))
            Harness.WaitFor(Function() Not Application.OpenForms.OfType(Of fWait)().Any())
            Dim after As String() = File.ReadAllLines(h.RegisterFile)
            ' "Lab 2" is split into two-character text registers 2, 3 and 4: "La", "b " and "2 ".
            ' txtIn03 goes to register 27.
            Assert.Equal({"La", "b ", "2 ", "150"}, {after(2), after(3), after(4), after(27)})
            ' Registers 5 to 26 and 28 onward must be unchanged, so only the edited fields were
            ' written.
            Assert.Equal(before.Skip(5).Take(22), after.Skip(5).Take(22))
            Assert.Equal(before.Skip(28), after.Skip(28))
            Harness.OnUi(
                Sub()
                    Assert.Equal({"150", "Lab 2"}, {f.txt27.Text, f.txtIn00.Text})
                    Assert.False(f.txt27.ForeColor = Color.Red OrElse f.cmdApply.Enabled)
                End Sub)
            ' Clearing the raw field and waiting for "733" shows that polling has resumed after
            ' the writes.
            Harness.OnUi(Sub() f.txtIn41.Text = "")
            Harness.WaitFor(Function() f.txtIn41.Text = "733")
        End Using
    End Sub

    <Fact>
    Public Sub OutOfRangeInputIsMarkedAndBlocksApply()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            Harness.OnUi(
                Sub()
                    ' Each triple is a field, a value just outside its range, and the nearest
                    ' value it accepts. The last pair checks that non-numeric text is rejected and
                    ' "0" accepted.
                    For Each c In {({f.txtIn03, "30001", "120"}), ({f.txtIn04, "-10001", "-10000"}), ({f.txtIn05, "30.01", "30"}),
                                   ({f.txtIn24, "10.5", "10"}), ({f.txtIn26, "1001", "1000"}), ({f.txtIn28, "3601", "3600"}),
                                   ({f.txtIn27, "2", "3"}), ({f.txtIn44, "-1001", "-1000"}), ({f.txtIn00, "seventeen letters", "sixteen letters!"}),
                                   ({f.txtIn03, "x", "0"})}
                        c(0).Text = c(1)
                        ' An invalid entry is marked by a red background and by cmdDummy becoming
                        ' visible.
                        Assert.True(c(0).BackColor = Color.Red AndAlso f.cmdDummy.Visible, c(0).Name & " " & c(1))
                        c(0).Text = c(2)
                        Assert.False(c(0).BackColor = Color.Red OrElse f.cmdDummy.Visible, c(0).Name & " " & c(2))
                    Next
                    f.txtIn03.Text = "40000"
                    f.txtIn27.Text = "3"
                    ' A valid txtIn27 takes TextBox1's background again, but the invalid txtIn03
                    ' keeps cmdDummy shown.
                    Assert.Equal(f.TextBox1.BackColor, f.txtIn27.BackColor)
                    Assert.True(f.cmdDummy.Visible)
                    ' With a marked field, Apply does nothing: no wait form opens and the state
                    ' stays 3.
                    f.cmdApply.PerformClick()
                    Assert.Equal(3, b_main.nActProgState)
                    Assert.False(Application.OpenForms.OfType(Of fWait)().Any())
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DeviceCommandsAreSentAfterTheirQuestions()
        Using h As New Harness()
            File.WriteAllText(Path.Combine(h.AppData, "eeprom"), "")
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            Harness.Answer("Cancel")
            Harness.OnUi(Sub() f.cmdAZ.PerformClick())
            ' After Cancel nothing is sent, and the state is still 3.
            Assert.Equal(3, b_main.nActProgState)
            Harness.Answer("OK")
            Harness.OnUi(Sub() f.cmdAZ.PerformClick())
            Assert.Equal({"fAZ", "fAZ"}, Harness.Dialogs)
            Harness.WaitFor(Function() f.TextBox1.Text = "zeroing")
            Harness.OnUi(Sub() f.cmdServiceTimeReset.PerformClick())
            Harness.WaitFor(Function() f.TextBox1.Text = "servicetime")
            Harness.Answer("OK")
            Harness.OnUi(Sub() f.cmdEEPROM.PerformClick())
            ' The test waits for Harness.Ended before reading TextBox1 and the register file.
            Harness.WaitFor(Function() Harness.Ended)
            Assert.Equal("clear eeprom", Harness.OnUi(Function() f.TextBox1.Text))
            ' These values match the stub's 136/255 handling, which sets number registers to "0"
            ' and text registers 2 to 25 to two spaces.
            Assert.Equal({"0", "0", "  ", "0"}, {h.Register(0), h.Register(1), h.Register(2), h.Register(27)})
        End Using
    End Sub

    <Fact>
    Public Sub SilentDeviceGivesTimeoutAndANewScan()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            ' The device stub is paused, so the write sent by Apply gets no reply.
            h.Signal("STOP")
            Harness.OnUi(Sub() f.txtIn29.Text = "11")
            Harness.OnUi(Sub() f.cmdApply.PerformClick())
            Harness.WaitFor(Function() f.tsslbl1.Text = "timeout")
            Harness.OnUi(
                Sub()
                    Assert.True(f.gbScanning.Visible)
                    Assert.False(Application.OpenForms.OfType(Of fWait)().Any())
                    ' After the timeout the fields are cleared and the device buttons are disabled
                    ' until a scan finds the device again.
                    Assert.Equal({"", "", ""}, {f.txt27.Text, f.txtIn03.Text, f.txtIn00.Text})
                    Assert.False(f.cmdAZ.Enabled OrElse f.cmdServiceTimeReset.Enabled)
                End Sub)
            h.Signal("CONT")
            ' Once the stub runs again, the scan reconnects and the parameters are read back.
            Harness.WaitFor(Function() Not f.gbScanning.Visible AndAlso f.txtIn03.Text = "120")
        End Using
    End Sub

    <Fact>
    Public Sub StartButtonStopsAndRestartsTheLink()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            ' Stopped while a request waits for its reply: no timeout starts polling again.
            h.Signal("STOP")
            ' The sleep, then the wait for t_TimeOut, makes sure a request is outstanding when
            ' Stop is clicked.
            Thread.Sleep(300)
            Harness.WaitFor(Function() f.t_TimeOut.Enabled)
            Harness.OnUi(Sub() f.cmdStart.PerformClick())
            h.Signal("CONT")
            Assert.Equal("start", Harness.OnUi(Function() f.cmdStart.Text))
            Assert.False(Harness.OnUi(Function() f.SerialPort1.IsOpen OrElse f.t_Interval.Enabled))
            Thread.Sleep(2500)
            ' After 2.5 s neither a scan nor either timer has started on its own.
            Assert.False(Harness.OnUi(Function() f.gbScanning.Visible OrElse f.t_Interval.Enabled OrElse f.t_TimeOut.Enabled))
            Harness.OnUi(Sub() f.txtIn41.Text = "")
            Harness.OnUi(Sub() f.cmdStart.PerformClick())
            Assert.Equal("stop", Harness.OnUi(Function() f.cmdStart.Text))
            ' After Start, the raw value returning shows that polling runs again.
            Harness.WaitFor(Function() f.txtIn41.Text = "733")
        End Using
    End Sub

    <Fact>
    Public Sub ChangeComportClearsTheFieldsAndScansAgain()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            ' The answer selects the stub's link in the port list of the fComPort dialog.
            Harness.Answer("OK", Sub(d) DirectCast(d, fComPort).ListBox1.SelectedItem = Harness.Link)
            Harness.OnUi(Sub() f.ChangeComportToolStripMenuItem.PerformClick())
            Assert.Equal({"fComPort"}, Harness.Dialogs)
            Assert.Equal({"", ""}, Harness.OnUi(Function() {f.txt27.Text, f.txtIn03.Text}))
            Assert.Equal(Harness.Link, h.Setting("comport"))
            Harness.WaitFor(Function() Not f.gbScanning.Visible AndAlso f.txtIn03.Text = "120")
            ' The device is gone: its port no longer opens, the error shows, a file still loads,
            ' and the program goes on scanning.
            h.Signal("KILL")
            ' Two answers are queued: the fComPort dialog, then the message box showing that the
            ' port does not open.
            Harness.Answer("OK", Sub(d) DirectCast(d, fComPort).ListBox1.SelectedItem = Harness.Link)
            Harness.Answer("OK")
            Harness.OnUi(Sub() f.ChangeComportToolStripMenuItem.PerformClick())
            Assert.Equal({"fComPort", "fComPort", "MessageBoxForm"}, Harness.Dialogs)
            Dim tmc As String = Path.Combine(h.Folder, "p.tmc")
            ' Key txt27 fills txtIn03, the same field that Apply writes to register 27.
            File.WriteAllLines(tmc, {"[MAIN]", "ApplicationName=IxnoVia", "VB Version=1.0", "[CP]", "txt27=|150|"})
            Harness.Answer("Open", FieldsTests.FileName(f.OFD, tmc))
            Harness.OnUi(Sub() f.LoadParametersToolStripMenuItem.PerformClick())
            Assert.Equal("150", Harness.OnUi(Function() f.txtIn03.Text))
            ' Loading a file does not stop the scanning that followed the failed port.
            Harness.WaitFor(Function() f.gbScanning.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub DebugFileLogsAMismatchedReply()
        Using h As New Harness()
            Dim log As String = Path.Combine(h.AppData, "debug.txt")
            ' The empty debug.txt in the app-data folder is later expected to receive a
            ' "CheckResponse" entry.
            File.WriteAllText(log, "")
            h.StartDevice()
            Harness.Connect()
            ' Requests queue up while the device is paused; the late replies no longer match.
            h.Signal("STOP")
            ' About 3.2 s of requests pile up unanswered. After CONT their replies arrive late,
            ' behind later requests.
            Thread.Sleep(3200)
            h.Signal("CONT")
            Harness.WaitFor(Function() File.ReadAllText(log).Contains("CheckResponse"))
        End Using
    End Sub

    <Fact>
    Public Sub UserIdFileSendsTheManufacturersIds()
        Using h As New Harness()
            h.StartDevice()
            Harness.Open()
            ' The file path is taken while the program is open; the file is created only after the
            ' window closes.
            Dim idFile As String = Harness.OnUi(Function() b_main.myUserIDFile)
            Harness.OnUi(Sub() Harness.Main.Close())
            File.WriteAllText(idFile, "")
            Try
                Dim f As fMain = Harness.Connect()
                Harness.OnUi(Sub() f.txtIn03.Text = "130")
                ' Each register write sends the ID bytes in bytes 2 and 3. The stub keeps them as
                ' the last user and returns them in the next 137/130 reply.
                Harness.OnUi(Sub() f.cmdApply.PerformClick())
                Harness.WaitFor(Function() Not Application.OpenForms.OfType(Of fWait)().Any())
                Harness.Answer("OK", Sub(d) DirectCast(d, fComPort).ListBox1.SelectedItem = Harness.Link)
                Harness.OnUi(Sub() f.ChangeComportToolStripMenuItem.PerformClick())
                Harness.WaitFor(Function() f.txtIn03.Text = "130")
                ' The label must show a user taken from those bytes, not one of the three fallback
                ' texts.
                Assert.DoesNotContain(Harness.OnUi(Function() f.lblLastUser.Text), {"customer", "not initialised", "?"})
            Finally
                ' The ID file is removed even when an assertion fails, so later tests start
                ' without it.
                File.Delete(idFile)
            End Try
        End Using
    End Sub

End Class
