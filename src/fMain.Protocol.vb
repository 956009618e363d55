' Drives a request/reply conversation with a measuring device over a serial port and shows the
' replies on the form. A timer tick sends one request chosen by the state in nActProgState. The
' reply is parsed in CheckResponse, which updates the controls, may advance the state and restarts
' the interval timer, so each exchange schedules the next. The startup order is product name, then
' version, then the parameter block, after which live values are polled repeatedly. Button
' handlers only set a state such as Zeroing or ApplyPressed, and the next tick sends the matching
' command. A separate timeout timer resets everything to the first step when no reply arrives.
Imports System.IO
Imports System.Globalization
Imports System.Threading
Imports System.IO.Ports

Partial Public Class fMain
    Inherits System.Windows.Forms.Form

#Region " serial port subs "
    ''' <summary>
    ''' Parses the reply held in RXD against the request still held in TXD. It runs once per
    ''' exchange and ends by restarting t_Interval, which lets the state machine send its next
    ''' request.
    ''' </summary>
    Private Sub CheckResponse()
        Dim i As Integer
        Dim sbRXD As System.Text.StringBuilder


        ' The timeout is stopped first so it cannot reset the form while this reply is being
        ' processed.
        t_TimeOut.Enabled = False

        sbRXD = New System.Text.StringBuilder
        ' Builds a dotted dump of the received bytes for display, e.g. bytes 137, 129, 1, 4 give
        ' "137.129.1.4.".
        For j As Integer = 0 To SerialPort1.ReceivedBytesThreshold - 1
            sbRXD.Append(RXD(j).ToString + ".")
        Next
        sRXD = sbRXD.ToString()

        ' A valid reply echoes the command and subcommand bytes that were sent. On a mismatch the
        ' state is left unchanged, so the same request goes out again on the next tick.
        If (TXD(0) <> RXD(0)) Or (TXD(1) <> RXD(1)) Then

            t_TimeOut.Enabled = False
            t_Interval.Enabled = False
            If bDebug = True Then

                ' Each logged event opens myDebugFile in append mode and closes it again.
                StreamDebug = New IO.StreamWriter(myDebugFile, True)
                StreamDebug.WriteLine(System.DateTime.Now.ToLongDateString + " " + DateTime.Now.ToLongTimeString + " " + "CheckResponse - ""(TXD(0) <> RXD(0)) Or (TXD(1) <> RXD(1)) "" ")
                StreamDebug.Close()

            End If
            ' Leftover bytes are dropped so that they cannot shift the start of the next reply.
            SerialPort1.DiscardInBuffer()
            t_Interval.Enabled = True
            Exit Sub

        End If


        Select Case RXD(0)
            ' Replies to single-register writes sent by the ApplyPressed branch of the interval
            ' timer.
            Case 128
                Select Case RXD(1)
                    Case 128 ' acknowledge
                    Case 129 ' error
                    Case 130 To 153 ' strings
                        ' The subcommand minus 128 gives the register index, e.g. 130 gives index
                        ' 2. Indices 2 to 25 hold two ASCII characters, the same range used when
                        ' writing.
                        setTextBox(RXD(1) - 128, Convert.ToChar(RXD(2)).ToString + Convert.ToChar(RXD(3)).ToString)
                        TextBox1.Text = Convert.ToChar(RXD(2)).ToString + Convert.ToChar(RXD(3)).ToString
                    Case 154 To 193 ' Integer-Werte
                        ' Numbers are sent high byte first, e.g. bytes 3 and 232 give 3 * 256 +
                        ' 232 = 1000. Code 154 maps to register 26, the first integer register
                        ' after the text block.
                        setTextBox(RXD(1) - 128, (RXD(2) * 256 + RXD(3)).ToString)
                        TextBox1.Text = (RXD(2) * 256 + RXD(3)).ToString
                    Case Else
                        ' Unknown codes call Debugger.Break and then still reach the LED and timer
                        ' restart at the end.
                        Debugger.Break()

                End Select

            ' Each command reply returns the state machine to live-value polling.
            Case 136 ' parmeter has to be read, setting a flag
                Select Case RXD(1)

                    Case 128 ' function zeroing
                        nActProgState = ePSt.CPsReceived
                        TextBox1.Text = "zeroing"

                    Case 129 ' function service time
                        nActProgState = ePSt.CPsReceived
                        TextBox1.Text = "servicetime"

                    Case 255 ' clear eeprom
                        nActProgState = ePSt.CPsReceived
                        TextBox1.Text = "clear eeprom"
                        ' After the device memory is cleared, the program ends with End once the
                        ' message is closed.
                        Select Case slanguage
                            Case "de"
                                MessageBox.Show("Bitte starten Sie das Programm neu.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case Else
                                MessageBox.Show("Please restart the program.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Select
                        End

                    Case Else
                        Debugger.Break()

                End Select
            Case 137
                Select Case RXD(1)
                    Case 128

                        ' The state is advanced before the reply content is checked, but both
                        ' checks below end the program if they fail.
                        nActProgState = ePSt.ProgNameReceived
                        TextBox1.Text = sRXD
                        ' When bytes 2 and 3 come back equal to what was sent, the reply is
                        ' treated as an echo and not as a device answer. The saved COM port is
                        ' cleared so the next start asks for a new one.
                        If (RXD(2) = TXD(2)) And (RXD(3) = TXD(3)) Then
                            Select Case slanguage
                                Case "de"
                                    MessageBox.Show("Ungültige Antwort empfangen." + _
                                                    Environment.NewLine + _
                                                    "Möglicherweise ist an diesem Com Port ein Modem angeschlossen." + Environment.NewLine + _
                                                    Environment.NewLine + _
                                                    "Das Programm wird beendet." + Environment.NewLine + _
                                                    "Bitte wählen Sie beim nächsten Programmstart einen neuen Com Port.", _
                                                     Me.Text, _
                                                     MessageBoxButtons.OK, _
                                                     MessageBoxIcon.Information)

                                Case Else
                                    MessageBox.Show("Invalid response received." + _
                                                    Environment.NewLine + _
                                                    "Maybe there is a modem connected to this COM-Port." + Environment.NewLine + _
                                                    Environment.NewLine + _
                                                    "The program will be closed." + Environment.NewLine + _
                                                    "Please enter a new COM-Port number at next program start.", _
                                                     Me.Text, _
                                                     MessageBoxButtons.OK, _
                                                     MessageBoxIcon.Information)

                            End Select
                            WritePrivateProfileString("MAIN", "comport", "", mySettingFile)
                            End
                        End If


                        ' Only a product byte of 127 lets the startup continue.
                        If RXD(2) <> 127 Then ' no TFM or TPM

                            ' TopMost is set so the message is not hidden behind other windows.
                            Me.TopMost = True
                            Select Case slanguage
                                Case "de"
                                    MessageBox.Show("Es ist eine falsche Software in dem Gerät." + Environment.NewLine + _
                                   "TFM / TPM Software wurde erwartet." + Environment.NewLine + Environment.NewLine + _
                                   "Empfangene Version:" + RXD(2).ToString + "." + RXD(3).ToString + Environment.NewLine + _
                                   "Programm wird beendet.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)


                                Case Else
                                    MessageBox.Show("Wrong software in the device." + Environment.NewLine + _
                                                    "TFM / TPM software expected." + Environment.NewLine + Environment.NewLine + _
                                                     "Received version: " + RXD(2).ToString + "." + RXD(3).ToString + Environment.NewLine + _
                                                     "Program will be closed.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                            End Select
                            Me.TopMost = False
                            nActProgState = ePSt.gerade_gestartet
                            End
                        End If


                    Case 129
                        ' version
                        nActProgState = ePSt.VersionReceived
                        TextBox1.Text = sRXD

                        ' The version is shown as major.minor from bytes 2 and 3.
                        txtIn43.Text = RXD(2).ToString + "." + RXD(3).ToString
                        txtIn43.BackColor = SystemColors.Control

                        ' test major number
                        If (RXD(2) <> My.Application.Info.Version.Major) Then
                            ' Only the major number must equal the application's own major
                            ' version, so a device at 2.5 is accepted by any 2.x build.
                            Me.TopMost = True
                            Select Case slanguage
                                Case "de"
                                    MessageBox.Show("Es ist eine falsche Softwareversion in dem Gerät." + Environment.NewLine + _
                                                    "Erwartete Version " + My.Application.Info.Version.Major.ToString + ".x ." + Environment.NewLine + _
                                                    Environment.NewLine + _
                                                    "Empfangene Version: " + txtIn43.Text + " ." + Environment.NewLine + _
                                                    "Das Programm wird beendet.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Case Else
                                    MessageBox.Show("Wrong software version in the device." + Environment.NewLine + _
                                                   "Expected version " + My.Application.Info.Version.Major.ToString + ".x ." + Environment.NewLine + _
                                                   Environment.NewLine + _
                                                    "Received version " + txtIn43.Text + " ." + Environment.NewLine + _
                                                    "Program will be closed.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)


                            End Select
                            End
                            Me.TopMost = False

                        End If


                    Case 130
                        nActProgState = ePSt.CPsReceived

                        ' The parameter block stores register i in bytes 2i+2 (high) and 2i+3
                        ' (low). Registers 0 and 1 are numbers, 2 to 25 are two-character text,
                        ' and 26 to 65 are numbers, so the last register uses bytes 132 and 133.
                        For i = 0 To 1
                            setTextBox(i, (RXD(i * 2 + 2) * 256 + RXD(i * 2 + 3)).ToString)
                        Next

                        For i = 2 To 25
                            setTextBox(i, (Convert.ToChar(RXD(i * 2 + 2))).ToString + Convert.ToChar(RXD(i * 2 + 3)).ToString)
                        Next

                        For i = 26 To 65
                            setTextBox(i, (RXD(i * 2 + 2) * 256 + RXD(i * 2 + 3)).ToString)
                        Next

                        ' The two bytes after the registers are joined with a space and matched as
                        ' text, e.g. 128 and 129 give "128 129".
                        Select Case RXD(134).ToString + " " + RXD(135).ToString

                            Case "128 255"
                                lblLastUser.Text = "FENTARIO"
                            Case "128 129"
                                lblLastUser.Text = "customer"
                            Case "128 128"
                                lblLastUser.Text = "not initialised"
                            Case Else
                                lblLastUser.Text = "?"
                        End Select

                        TextBox1.Text = sRXD
                        ' Once parameters are loaded, live values are polled every 250 ms. The
                        ' timeout handler sets the interval back to 500 ms.
                        t_Interval.Interval = 250
                        pStart = True
                        TabControl.SelectTab(0)
                        gbScanning.Visible = False
                        ' Zeroing is offered only when one of opt00, opt01 or opt03 is checked.
                        If opt00.Checked Or opt01.Checked Or opt03.Checked Then cmdAZ.Enabled = True
                        cmdServiceTimeReset.Enabled = True
                        SaveParametersToolStripMenuItem.Enabled = True
                        LoadParametersToolStripMenuItem.Enabled = True


                    Case 131

                        TextBox1.Text = sRXD
                        ' The live-value reply carries nine 16-bit words in bytes 2 to 19. The
                        ' first three are passed through the unit conversions as decimal strings.
                        txtIn15.Text = convertToVolFlow((RXD(2) * 256 + RXD(3)).ToString)
                        txtIn16.Text = convertToPressure((RXD(4) * 256 + RXD(5)).ToString)
                        txtIn17.Text = convertToVelocity((RXD(6) * 256 + RXD(7)).ToString)
                        ' Each bit of this word drives one digital input or output label.
                        Dim wert As Integer = RXD(8) * 256 + RXD(9)


                        If TEST_BIT(wert, 0) Then
                            lblDI01.Text = lblMV2.Text
                        Else
                            lblDI01.Text = lblMV1.Text
                        End If

                        If TEST_BIT(wert, 1) Then
                            lblDI02.Text = "> 500 mm"
                        Else
                            lblDI02.Text = "< 500 mm"
                        End If
                        If TEST_BIT(wert, 2) Then
                            lblDI03.Text = lblDoorOpen.Text
                        Else
                            lblDI03.Text = lblDoorClosed.Text
                        End If

                        If TEST_BIT(wert, 3) Then
                            lblDO1.Text = lblActive.Text
                        Else
                            lblDO1.Text = lblNotActive.Text
                        End If

                        If TEST_BIT(wert, 4) Then
                            lblDO2.Text = lblActive.Text
                        Else
                            lblDO2.Text = lblNotActive.Text
                        End If

                        If TEST_BIT(wert, 5) Then
                            lblDO3.Text = lblActive.Text
                        Else
                            lblDO3.Text = lblNotActive.Text
                        End If

                        If TEST_BIT(wert, 6) Then
                            lblDO4.Text = lblActive.Text
                        Else
                            lblDO4.Text = lblNotActive.Text
                        End If

                        If TEST_BIT(wert, 7) Then
                            lblDO5.Text = lblActive.Text
                        Else
                            lblDO5.Text = lblNotActive.Text
                        End If

                        ' Bit 8 takes precedence over bit 9, so yellow is shown even when both are
                        ' set.
                        If TEST_BIT(wert, 8) Then
                            lblAlarm.BackColor = Color.Yellow
                        ElseIf TEST_BIT(wert, 9) Then
                            lblAlarm.BackColor = Color.Red
                        Else
                            lblAlarm.BackColor = Color.LightGreen
                        End If

                        If TEST_BIT(wert, 10) Then
                            lblMDTfault.BackColor = Color.Red
                        Else
                            lblMDTfault.BackColor = Color.LightGreen
                        End If


                        ' read analog inputs



                        txtIn39.Text = convertToVolt((RXD(10) * 256 + RXD(11)).ToString)

                        txtIn40.Text = convertToVolt((RXD(12) * 256 + RXD(13)).ToString)

                        txtIn37.Text = convertToVolt((RXD(14) * 256 + RXD(15)).ToString)

                        txtIn38.Text = convertToVolt((RXD(16) * 256 + RXD(17)).ToString)

                        ' The offset field always mirrors the value shown in txtIn38.
                        txtOffset.Text = txtIn38.Text

                        txtIn41.Text = (RXD(18) * 256 + RXD(19)).ToString

                    Case Else
                        Debugger.Break()
                End Select
            Case Else
                Debugger.Break()

        End Select
        ' A handled reply flashes the LED green. t_Led later returns it to the normal color.
        SetStatusLED(0)
        t_Interval.Enabled = True


    End Sub
#End Region


#Region " timers "
    ''' <summary>
    ''' Sends exactly one request per tick, chosen by nActProgState. The timer disables itself first
    ''' and is re-enabled only by CheckResponse or the timeout, so at most one request is
    ''' outstanding.
    ''' </summary>
    Private Sub t_IntervalTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles t_Interval.Tick
        Dim ByteLow, ByteHigh As Byte
        Dim bPending As Boolean

        Me.t_Interval.Enabled = False
        Select Case nActProgState
            Case ePSt.gerade_gestartet ' read product name
                SetStatusText("scanning ...")
                ' The last argument follows the size of the reply that CheckResponse reads: 4
                ' bytes here, 4 * 34 = 136 for the parameter block (last byte read is RXD(135)),
                ' and 20 for live values (last byte read is RXD(19)).
                Send6Bytes(137, 128, ID_1, ID_2, 0, 0, 4)
            Case ePSt.ProgNameReceived ' read version
                SetStatusText("program name received")
                Send6Bytes(137, 129, ID_1, ID_2, 0, 0, 4)
            Case ePSt.VersionReceived ' read parameters
                SetStatusText("version received")
                Send6Bytes(137, 130, ID_1, ID_2, 0, 0, 4 * 34)
            Case ePSt.CPsReceived ' read actual values
                SetStatusText("TFM / TPM")
                Send6Bytes(137, 131, ID_1, ID_2, 0, 0, 20)
            Case ePSt.ApplyPressed ' write modified parameters
                SetStatusText("apply pressed")
                Dim i As Integer
                Dim tbc_enum As IEnumerator
                Dim tb As TextBox

                ' The index i counts positions in TextBoxCollection. It starts at -1 so that the
                ' first box is 0.
                i = -1
                bPending = False ' true means there are more dirty textboxes to store
                tbc_enum = TextBoxCollection.GetEnumerator()

                While (tbc_enum.MoveNext())
                    Dim s As String
                    tb = tbc_enum.Current
                    i = i + 1
                    ' DIRTYCOLOR marks boxes edited but not yet written. The mark is cleared
                    ' before sending, so the next tick moves on to the next box.
                    If tb.ForeColor = DIRTYCOLOR Then
                        cmdApply.Enabled = False
                        cmdCancel.Enabled = False
                        ' DoEvents lets the disabled buttons repaint before the write.
                        Application.DoEvents()
                        tb.ForeColor = SystemColors.WindowText
                        s = tb.Text
                        ' The box is emptied, and the device's reply refills it through setTextBox
                        ' in CheckResponse.
                        tb.Text = ""

                        ' Boxes 2 to 25 are sent as their first two ASCII characters, e.g. "AB"
                        ' gives high 65 and low 66.
                        If i > 1 And i < 26 Then ' ASCII Umwandlung
                            Dim bytes As Byte()

                            bytes = System.Text.Encoding.ASCII.GetBytes(s)
                            ByteHigh = bytes(0)
                            ByteLow = bytes(1)

                        Else ' Umwandlung / Typecast
                            ' Numeric values are expected in 0 to 32767.
                            If Convert.ToInt32(s) > 32767 Or Convert.ToInt32(s) < 0 Then
                                Debugger.Break()
                            End If
                            ' The value is split into two bytes, e.g. 1000 gives high 1000 \ 256 =
                            ' 3 and low 1000 Mod 256 = 232.
                            ByteHigh = Convert.ToByte(Convert.ToInt32(s) \ 256)
                            ByteLow = Convert.ToByte(Convert.ToInt32(s) Mod 256)
                        End If
                        ' Only one dirty box is written per tick. The device's acknowledge (128
                        ' 128) comes back through CheckResponse, which restarts t_Interval, and
                        ' ApplyPressed then finds the next dirty box. So the writes form a chain of
                        ' single request/reply pairs.
                        Send6Bytes(128, Convert.ToByte(i + 128), ID_1, ID_2, ByteHigh, ByteLow, 4)
                        bPending = True
                        Exit While
                    End If
                End While

                ' No dirty box was left. The wait form opened by cmdApply_Click is closed, and
                ' polling of live values restarts at once.
                If bPending = False Then
                    'finished

                    Me.Cursor = Cursors.Default
                    f.Hide()
                    f.Close()

                    nActProgState = ePSt.CPsReceived ' go next step and read actual values

                    If opt00.Checked Or opt01.Checked Or opt03.Checked Then cmdAZ.Enabled = True
                    cmdServiceTimeReset.Enabled = True
                    SaveParametersToolStripMenuItem.Enabled = True
                    LoadParametersToolStripMenuItem.Enabled = True
                    Send6Bytes(137, 131, ID_1, ID_2, 0, 0, 20)

                End If

            ' The state is set to CPsReceived right after sending, so the following tick polls live
            ' values whatever the command reply was.
            Case ePSt.Zeroing ' foring zeroing
                SetStatusText("zeroing pressed")
                ' The command is sent with value 0, 1 in the two data bytes.
                Send6Bytes(136, 128, ID_1, ID_2, 0, 1, 4)
                nActProgState = ePSt.CPsReceived ' go on and read actual values


            Case ePSt.ServiceTime ' forcing


                SetStatusText("service time pressed")
                Send6Bytes(136, 129, ID_1, ID_2, 0, 1, 4)
                nActProgState = ePSt.CPsReceived ' go on and read actual values

            Case ePSt.ClearEEprom ' clear eeprom
                SetStatusText("clear eeprom pressed")
                Send6Bytes(136, 255, ID_1, ID_2, 0, 1, 4)
                nActProgState = ePSt.CPsReceived ' go on and read actual values


            Case Else
                Debugger.Break()
        End Select
    End Sub
    ''' <summary>
    ''' Runs when no reply arrived in time, since CheckResponse stops this timer on every reply. It
    ''' clears every register box, its Tag and the edit counters, then restarts scanning from the
    ''' product-name request at the 500 ms interval.
    ''' </summary>
    Private Sub t_TimeOutTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles t_TimeOut.Tick
        Dim tb As TextBox
        Dim tbc_enum As IEnumerator

        t_TimeOut.Enabled = False

        ' no response --> reset
        ' With pStart False the emptied registers empty the user's fields too.
        pStart = False
        tbc_enum = TextBoxCollection.GetEnumerator()
        While (tbc_enum.MoveNext())
            tb = tbc_enum.Current
            ' The dirty color is removed as well, so a later Apply cannot resend stale edits.
            tb.ForeColor = SystemColors.WindowText
            tb.Text = ""
            tb.Tag = ""
        End While

        SetStatusText("timeout")
        cmdApply.Enabled = False
        cmdCancel.Enabled = False
        SaveParametersToolStripMenuItem.Enabled = False
        LoadParametersToolStripMenuItem.Enabled = False

        cmdAZ.Enabled = False
        cmdServiceTimeReset.Enabled = False
        gbScanning.Visible = True
        Me.Cursor = Cursors.Default
        pStart = False
        mRed = 0
        mRed1 = 0
        TextBox1.Text = ""
        t_Interval.Interval = 500
        ' A write from Apply ends here, so its wait form goes as well.
        If nActProgState = ePSt.ApplyPressed Then f.Close()


        nActProgState = ePSt.gerade_gestartet
        t_Interval.Enabled = True

    End Sub

    ''' <summary>
    ''' Ends the LED flash begun by SetStatusLED by restoring the normal background.
    ''' </summary>
    Private Sub t_LedTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles t_Led.Tick
        lblLED.BackColor = SystemColors.Control

        t_Led.Enabled = False

    End Sub
#End Region

#Region " LED "
    ''' <summary>
    ''' Zero shows green and any other value shows red. Starting t_Led makes the color a short
    ''' flash.
    ''' </summary>
    Private Sub SetStatusLED(ByVal ni As Integer)

        If ni = 0 Then
            lblLED.BackColor = Color.LightGreen
        Else
            lblLED.BackColor = Color.Red
        End If
        t_Led.Enabled = True
    End Sub
#End Region

#Region " StatusText "
    ''' <summary>
    ''' Clears the status text once it has gone unchanged for one t_StatusText period.
    ''' </summary>
    Private Sub t_StatusText_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles t_StatusText.Tick

        t_StatusText.Enabled = False

        tsslbl1.Text = ""

    End Sub
    ''' <summary>
    ''' The timer is stopped and restarted so that the text stays visible for a full period after
    ''' the latest call. The comparison skips rewriting an identical text.
    ''' </summary>
    Private Sub SetStatusText(ByVal s As String)
        t_StatusText.Enabled = False

        If tsslbl1.Text <> s Then
            tsslbl1.Text = s
        End If
        t_StatusText.Enabled = True

    End Sub
#End Region


    ''' <summary>
    ''' Toggles between opening the port at 19200 baud, 8 data bits, no parity and one stop bit, and
    ''' closing it. The Static flag keeps the on/off state between clicks.
    ''' </summary>
    Private Sub cmdStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdStart.Click
        Static bStart As Boolean

        If bStart = False Then
            bStart = True
            SerialPort1.DataBits = 8
            SerialPort1.Parity = Parity.None
            SerialPort1.StopBits = StopBits.One
            SerialPort1.PortName = myComport
            SerialPort1.BaudRate = 19200

            ' Both buffers are emptied after opening so that no old data is taken for a reply.
            Try
                SerialPort1.Open()
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
            Catch ex As Exception
                Me.TopMost = True
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.TopMost = False
                ' If opening fails, the flag is reset so that the next click tries again.
                bStart = False
                Return
            End Try

            cmdStart.Text = "stop"
            SaveParametersToolStripMenuItem.Enabled = True
            LoadParametersToolStripMenuItem.Enabled = True
            t_Interval.Enabled = True
        Else
            bStart = False
            SerialPort1.Close()
            cmdStart.Text = "start"
            SaveParametersToolStripMenuItem.Enabled = False
            LoadParametersToolStripMenuItem.Enabled = False
            ' Both timers are stopped, so no request or timeout fires on a closed port.
            t_Interval.Enabled = False
            t_TimeOut.Enabled = False
        End If
    End Sub

    Private Sub cmdAZ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAZ.Click
        ' This local f hides the form-level f that holds the Apply wait form.
        Dim f As fAZ

        f = New fAZ
        f.ShowDialog()
        ' Only a confirmed dialog queues the zeroing command, which the next interval tick sends.
        If f.DialogResult = Windows.Forms.DialogResult.OK Then
            nActProgState = ePSt.Zeroing
        End If
    End Sub


    Private Sub cmdServiceTimeReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdServiceTimeReset.Click

        ' The reset command is sent on the next interval tick, not here.
        nActProgState = ePSt.ServiceTime

    End Sub

    Private Sub cmdEEPROM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdEEPROM.Click
        ' The device's reply to this command ends the program (see CheckResponse).
        nActProgState = ePSt.ClearEEprom
    End Sub

    Private Sub t_stop_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles t_stop.Tick
        bStop = True
    End Sub

    ''' <summary>
    ''' Delegate type for running CheckResponse through Control.Invoke.
    ''' </summary>
    Delegate Sub SetCheckResponseCallback()

    ''' <summary>
    ''' Invoke runs CheckResponse synchronously on the thread that owns the form, so it can be
    ''' called from another thread. The caller waits until parsing is finished.
    ''' </summary>
    Private Sub SetCheckResponse()
        ' verwendet um das MainForm Handle aufzurufen
        Dim d As New SetCheckResponseCallback(AddressOf CheckResponse)

        Me.Invoke(d, New Object() {})
    End Sub

    ''' <summary>
    ''' Restores each dirty box from the value kept in its Tag and removes the dirty mark. pStart
    ''' stays False while the texts are rewritten and becomes True again afterwards.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim tbc_enum As IEnumerator
        Dim tb As TextBox

        Me.Cursor = Cursors.WaitCursor
        pStart = False
        tbc_enum = TextBoxCollection.GetEnumerator()
        While (tbc_enum.MoveNext())
            tb = tbc_enum.Current
            If (tb.ForeColor = DIRTYCOLOR) Then
                tb.ForeColor = SystemColors.WindowText
                tb.Text = tb.Tag.ToString
            End If
        End While

        cmdApply.Enabled = False
        cmdCancel.Enabled = False
        SaveParametersToolStripMenuItem.Enabled = True
        LoadParametersToolStripMenuItem.Enabled = True
        pStart = True
        Me.Cursor = Cursors.Default
        ' Clearing both counters lets Apply work again.
        mRed = 0
        mRed1 = 0
    End Sub

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        ' Apply is refused with a beep while mRed or mRed1 is above zero.
        If (mRed > 0 Or mRed1 > 0) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Else
            Me.Cursor = Cursors.WaitCursor
            cmdAZ.Enabled = False
            cmdServiceTimeReset.Enabled = False

            ' The wait form is closed by the ApplyPressed branch once no box is dirty, or by the
            ' timeout handler.
            f = New fWait
            f.Show()

            ' Writing starts on the next interval tick, one register per tick.
            nActProgState = ePSt.ApplyPressed

        End If

    End Sub


End Class
