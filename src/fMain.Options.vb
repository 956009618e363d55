' Turns the option page of the main form into bits of two integers that are kept as decimal text
' in txt26 and txt48, and keeps the labels, pictures and schema terminals in line with those
' options. Each handler first refreshes the display. Then, only while pStart is set, it parses a
' text box, changes bits, writes the number back and passes the box to txt_KeyPress.
' TabControl_Deselecting keeps the page open until txt26 holds a valid combination. Menu handlers
' store the flow unit and language in the setting file, or switch the serial port and empty every
' text box.
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Globalization


Partial Public Class fMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles every option button. Because a radio button raises CheckedChanged both when it loses
    ''' and when it gains its check, this runs twice per user choice. The display updates run both
    ''' times, and the second call sees the final state. The bit changes are guarded by opt.Checked,
    ''' so the call for the button being unchecked leaves the registers untouched.
    ''' </summary>
    Private Sub opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt05.CheckedChanged, opt04.CheckedChanged, opt03.CheckedChanged, opt02.CheckedChanged, opt01.CheckedChanged, opt00.CheckedChanged, opt06.CheckedChanged, opt07.CheckedChanged, opt08.CheckedChanged, opt09.CheckedChanged, opt11.CheckedChanged, opt10.CheckedChanged, opt14.CheckedChanged, opt15.CheckedChanged, opt12.CheckedChanged, opt13.CheckedChanged
        Dim opt As RadioButton
        Dim nTempReg As Integer
        Dim nHelp As Integer

        'T-Box handling
        If opt00.Checked Or opt01.Checked Or opt03.Checked Then
            cmdAZ.Enabled = True
        Else
            cmdAZ.Enabled = False
        End If

        'TRH/Atex handling
        If opt07.Checked Then
            Label44.Enabled = True
            Label48.Enabled = True
            lblDO3.Enabled = True
            lblDO4.Enabled = True
        Else
            Label44.Enabled = False
            Label48.Enabled = False
            lblDO3.Enabled = False
            lblDO4.Enabled = False
        End If

        'Atex handling VKS
        If opt05.Checked Then
            Label42.Enabled = False
            lblDO1.Enabled = False
        Else
            Label42.Enabled = True
            lblDO1.Enabled = True
        End If

        ' The picture, label and schema refresh happens before the pStart test, so the form stays
        ' consistent even while pStart is cleared and the boxes hold no number.
        SetPicsAndLabels()
        SetPicsAndLabels_Schema()

        ' With pStart cleared, no text box is parsed, so a box that is empty or not yet loaded
        ' cannot reach Convert.ToInt32 below.
        If Not pStart Then
            Exit Sub
        End If

        ' The handler is wired only to RadioButton events, so the cast holds. The rest of the
        ' method branches on the control's Name string, so renaming a control needs a matching
        ' change here.
        opt = CType(sender, RadioButton)

        '***** Anlageart/ HiPerTRON ********************************
        Select Case opt.Name
            ' Buttons opt00 to opt07 and opt12 to opt15 all edit txt26. The groups never share a
            ' bit: indices 0 to 5 belong to opt00 to opt05, 10 and 11 to opt12 to opt15, 12 to
            ' chk13, and 13 and 14 to opt06 and opt07.
            Case "opt00", "opt01", "opt02", "opt03", "opt04", "opt05", "opt06", "opt07"
                nHelp = Convert.ToInt32(txt26.Text)

                Select Case opt.Name
                    Case "opt00"
                        ' Indices 0 to 5 are cleared before the chosen one is set, so only one of
                        ' them stays set. These six indices are exactly the bits covered by the
                        ' mask 63 in TabControl_Deselecting.
                        If opt.Checked Then
                            '** VVR 
                            '** erstmal alle Bits löschen
                            Call CLEAR_BIT(nHelp, 0)
                            Call CLEAR_BIT(nHelp, 1)
                            Call CLEAR_BIT(nHelp, 2)
                            Call CLEAR_BIT(nHelp, 3)
                            Call CLEAR_BIT(nHelp, 4)
                            Call CLEAR_BIT(nHelp, 5)
                            Call SET_BIT(nHelp, 0)        'VVR
                        End If

                        If opt00.Checked Or opt01.Checked Or opt02.Checked Then
                            cmdAZ.Enabled = True
                        End If

                    Case "opt01"
                        If opt.Checked Then
                            '** VVM
                            Call CLEAR_BIT(nHelp, 0)
                            Call CLEAR_BIT(nHelp, 1)
                            Call CLEAR_BIT(nHelp, 2)
                            Call CLEAR_BIT(nHelp, 3)
                            Call CLEAR_BIT(nHelp, 4)
                            Call CLEAR_BIT(nHelp, 5)
                            Call SET_BIT(nHelp, 1)        'VVM
                        End If
                    Case "opt02"
                        If opt.Checked Then
                            '** VVM-/KU
                            Call CLEAR_BIT(nHelp, 0)
                            Call CLEAR_BIT(nHelp, 1)
                            Call CLEAR_BIT(nHelp, 2)
                            Call CLEAR_BIT(nHelp, 3)
                            Call CLEAR_BIT(nHelp, 4)
                            Call CLEAR_BIT(nHelp, 5)
                            Call SET_BIT(nHelp, 2)        'VVM-/KU
                        End If
                    Case "opt03"
                        If opt.Checked Then
                            '** BVM
                            Call CLEAR_BIT(nHelp, 0)
                            Call CLEAR_BIT(nHelp, 1)
                            Call CLEAR_BIT(nHelp, 2)
                            Call CLEAR_BIT(nHelp, 3)
                            Call CLEAR_BIT(nHelp, 4)
                            Call CLEAR_BIT(nHelp, 5)
                            Call SET_BIT(nHelp, 3)        'BVM
                        End If
                    Case "opt04"
                        If opt.Checked Then
                            '** VVS
                            Call CLEAR_BIT(nHelp, 0)
                            Call CLEAR_BIT(nHelp, 1)
                            Call CLEAR_BIT(nHelp, 2)
                            Call CLEAR_BIT(nHelp, 3)
                            Call CLEAR_BIT(nHelp, 4)
                            Call CLEAR_BIT(nHelp, 5)
                            Call SET_BIT(nHelp, 4)        'VVS
                        End If
                    Case "opt05"
                        If opt.Checked Then
                            '** VKS
                            Call CLEAR_BIT(nHelp, 0)
                            Call CLEAR_BIT(nHelp, 1)
                            Call CLEAR_BIT(nHelp, 2)
                            Call CLEAR_BIT(nHelp, 3)
                            Call CLEAR_BIT(nHelp, 4)
                            Call CLEAR_BIT(nHelp, 5)
                            Call SET_BIT(nHelp, 5)        'VKS
                        End If
                    Case "opt06"
                        ' Indices 13 and 14 form a second exclusive pair, and opt07 sets the other
                        ' one. Together they make up the mask 24576 tested in
                        ' TabControl_Deselecting.
                        If opt.Checked Then
                            '*** Standard
                            Call CLEAR_BIT(nHelp, 13)
                            Call CLEAR_BIT(nHelp, 14)
                            Call SET_BIT(nHelp, 13)
                        End If
                    Case "opt07"
                        If opt.Checked Then
                            '*** TRH/Atex
                            Call CLEAR_BIT(nHelp, 13)
                            Call CLEAR_BIT(nHelp, 14)
                            Call SET_BIT(nHelp, 14)
                        End If
                    Case Else
                        Debugger.Break()
                End Select

                ' The changed value goes back as plain decimal text. txt26 is then handed to
                ' txt_KeyPress with no key-event arguments, which is the same follow-up every
                ' branch of both handlers performs after writing a register box.
                txt26.Text = nHelp.ToString
                txt_KeyPress(txt26, Nothing)

                '***** Messumformer ****************************
            Case "opt08", "opt09", "opt10", "opt11"
                ' txt48 is shared with chk01 to chk12. The option buttons use only indices 12 and
                ' 9 of it, and the check boxes never touch either of those.
                nTempReg = Convert.ToInt32(txt48.Text)

                Select Case opt.Name
                    ' Index 12 is set for opt08 and cleared for opt09. Each button only writes its
                    ' own value when it becomes checked, so the pair acts as one switch.
                    Case "opt08"
                        If opt.Checked Then
                            'Unipolar
                            Call SET_BIT(nTempReg, 12)
                        End If
                    Case "opt09"
                        If opt.Checked Then
                            'Bipolar
                            Call CLEAR_BIT(nTempReg, 12)
                        End If
                    ' Index 9 is set when opt10 is checked and cleared when opt11 is checked. The
                    ' polarity is the reverse of the pair above.
                    Case "opt10"
                        'Kontrolle aus
                        If opt.Checked Then
                            Call SET_BIT(nTempReg, 9)
                        End If
                    Case "opt11"
                        'Kontrolle an
                        If opt.Checked Then
                            Call CLEAR_BIT(nTempReg, 9)
                        End If
                    Case Else
                        Debugger.Break()
                End Select
                'Write Bit into TextBox
                txt48.Text = nTempReg.ToString
                txt_KeyPress(txt48, Nothing)

                '******* Output -> EEV *****************************************
            Case "opt12", "opt13", "opt14", "opt15"
                'EEV oeffnenn
                nTempReg = Convert.ToInt32(txt26.Text)

                ' opt12/opt13 drive index 10 of txt26, and opt14/opt15 drive index 11.
                ' SetPicsAndLabels reads opt12 and opt14 to choose the matching pictures when none
                ' of opt00 to opt04 is checked.
                Select Case opt.Name
                    Case "opt12"
                        If opt.Checked Then
                            Call SET_BIT(nTempReg, 10)
                        End If
                    Case "opt13"
                        If opt.Checked Then
                            Call CLEAR_BIT(nTempReg, 10)
                        End If
                    Case "opt14"
                        If opt.Checked Then
                            Call SET_BIT(nTempReg, 11)
                        End If
                    Case "opt15"
                        If opt.Checked Then
                            Call CLEAR_BIT(nTempReg, 11)
                        End If
                    Case Else
                        Debugger.Break()
                End Select

                txt26.Text = nTempReg.ToString
                txt_KeyPress(txt26, Nothing)

            ' Reached only if a control is added to the Handles list without a matching case. In
            ' that case it breaks into an attached debugger instead of changing any register.
            Case Else
                Debugger.Break()
        End Select 'Anlageart -> Anlagen-/HiPerTRON

    End Sub

    ''' <summary>
    ''' Handles every check box. Each box maps to one bit, which is set when the box is Checked and
    ''' cleared in any other state, so an Indeterminate box counts as unchecked.
    ''' </summary>
    Private Sub chk_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    chk01.CheckStateChanged, chk04.CheckStateChanged, chk03.CheckStateChanged, chk02.CheckStateChanged, chk08.CheckStateChanged, chk12.CheckStateChanged, chk11.CheckStateChanged, chk07.CheckStateChanged, chk10.CheckStateChanged, chk06.CheckStateChanged, chk09.CheckStateChanged, chk05.CheckStateChanged, chk13.CheckStateChanged
        Dim chk As CheckBox
        Dim nTempReg As Integer

        chk = CType(sender, CheckBox)

        'TRH/ ATEX
        Select Case chk.Name
            ' chk01 and chk03 also gate the DI2 and DI3 terminal labels. Those labels are
            ' refreshed before the pStart test so that they follow the box even when no register
            ' is written.
            Case "chk01"
                Call DI2Enablen()
                SetPicsAndLabels_Schema()
            Case "chk03"
                Call DI3Enablen()
                SetPicsAndLabels_Schema()
        End Select

        If Not pStart Then
            Exit Sub
        End If

        '******* Analogeingänge -> EEV *****************************************
        Select Case chk.Name
            Case "chk01", "chk02", "chk03", "chk04", "chk05", "chk06", "chk07", "chk08", "chk09", "chk10", "chk11", "chk12"
                ' The txt48 bit map is: chk09 to chk12 give indices 0 to 3, chk05 to chk08 give 4
                ' to 7, chk03 gives 8, chk04 gives 10, chk01 gives 11 and chk02 gives 13. Indices
                ' 9 and 12 are left for opt08 to opt11.
                nTempReg = Convert.ToInt32(txt48.Text)

                Select Case chk.Name
                    Case "chk01"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 11)
                        Else
                            Call CLEAR_BIT(nTempReg, 11)
                        End If
                    Case "chk02"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 13)
                        Else
                            Call CLEAR_BIT(nTempReg, 13)
                        End If
                    Case "chk03"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 8)
                        Else
                            Call CLEAR_BIT(nTempReg, 8)
                        End If
                    Case "chk04"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 10)
                        Else
                            Call CLEAR_BIT(nTempReg, 10)
                        End If
                    Case "chk05"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 4)
                        Else
                            Call CLEAR_BIT(nTempReg, 4)
                        End If
                    Case "chk06"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 5)
                        Else
                            Call CLEAR_BIT(nTempReg, 5)
                        End If
                    Case "chk07"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 6)
                        Else
                            Call CLEAR_BIT(nTempReg, 6)
                        End If
                    Case "chk08"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 7)
                        Else
                            Call CLEAR_BIT(nTempReg, 7)
                        End If
                    Case "chk09"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 0)
                        Else
                            Call CLEAR_BIT(nTempReg, 0)
                        End If
                    Case "chk10"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 1)
                        Else
                            Call CLEAR_BIT(nTempReg, 1)
                        End If
                    Case "chk11"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 2)
                        Else
                            Call CLEAR_BIT(nTempReg, 2)
                        End If
                    Case "chk12"
                        If chk.CheckState = CheckState.Checked Then
                            Call SET_BIT(nTempReg, 3)
                        Else
                            Call CLEAR_BIT(nTempReg, 3)
                        End If
                    Case Else
                        Debugger.Break()

                End Select

                'Write Bit into TextBox
                txt48.Text = nTempReg.ToString
                txt_KeyPress(txt48, Nothing)

            ' chk13 is the only check box that writes txt26. It uses index 12, which none of the
            ' option buttons use.
            Case "chk13"
                '** Atex Ausgang U2 anschalten
                nTempReg = Convert.ToInt32(txt26.Text)

                If chk.CheckState = CheckState.Checked Then
                    Call SET_BIT(nTempReg, 12)
                Else
                    Call CLEAR_BIT(nTempReg, 12)
                End If
                txt26.Text = nTempReg.ToString
                txt_KeyPress(txt26, Nothing)

            Case Else
                Debugger.Break()
        End Select 'Ausgänge A1-> A5 und Atex
    End Sub

    ''' <summary>
    ''' Stops the user from leaving the current tab, with a beep, while cmdCancel is enabled or
    ''' while txt26 lacks a required setting.
    ''' </summary>
    Private Sub TabControl_Deselecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl.Deselecting
        Dim nHelp As Integer = 0

        Try
            ' If the text is empty, not a number, or above the Int16 range of 32767, the exception
            ' is swallowed and nHelp stays 0. Both masks below then fail, so leaving the tab is
            ' refused.
            nHelp = Convert.ToInt16(txt26.Text)
        Catch ex As Exception
        End Try


        ' 63 covers indices 0 to 5 and 24576 covers indices 13 and 14. For example, 8192 has only
        ' index 13 set: 8192 And 63 = 0, so leaving is cancelled. 8200 gives 8 and 8192, so both
        ' tests are non-zero and leaving is allowed.
        If cmdCancel.Enabled Or ((nHelp And 63) = 0) Or ((nHelp And 24576) = 0) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Marks the l/s menu entry and unmarks the m³/h entry, then stores the choice under
    ''' MAIN/volflowunit in the setting file through WritePrivateProfileString.
    ''' </summary>
    Private Sub TSMIVolumeFlowUnitls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIVolumeFlowUnitls.Click
        TSMIVolumeFlowUnitls.CheckState = CheckState.Checked
        TSMIVolumeFlowUnitmh.CheckState = CheckState.Unchecked

        WritePrivateProfileString("MAIN", "volflowunit", "l/s", mySettingFile)

        ' slanguage, set by the language menu handlers, picks the message text. Answering Yes only
        ' closes the form; the new unit is read at the next start, as the message says.
        If slanguage = "de" Then

            If MessageBox.Show("Bitte beachten Sie, daß Sie das Programm neu starten müssen, um die Änderung wirksam werden zu lassen." & Environment.NewLine & Environment.NewLine & "Wollen Sie das Programm jetzt beenden?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        Else
            If MessageBox.Show("Please notice, that you have to restart the application to effect the action." & Environment.NewLine & Environment.NewLine & "Whould you like to do this now?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the l/s handler. The two must write exactly the same key so that the last choice
    ''' wins.
    ''' </summary>
    Private Sub TSMIVolumeFlowUnitmh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIVolumeFlowUnitmh.Click
        TSMIVolumeFlowUnitls.CheckState = CheckState.Unchecked
        TSMIVolumeFlowUnitmh.CheckState = CheckState.Checked

        WritePrivateProfileString("MAIN", "volflowunit", "m³/h", mySettingFile)

        If slanguage = "de" Then

            If MessageBox.Show("Bitte beachten Sie, daß Sie das Programm neu starten müssen, um die Änderung wirksam werden zu lassen." & Environment.NewLine & Environment.NewLine & "Wollen Sie das Programm jetzt beenden?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        Else
            If MessageBox.Show("Please notice, that you have to restart the application to effect the action." & Environment.NewLine & Environment.NewLine & "Whould you like to do this now?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables the DI2 label pair only when chk01 is checked and opt05 is not. Label77 in
    ''' SetPicsAndLabels_Schema follows the same rule.
    ''' </summary>
    Private Sub DI2Enablen()
        ' In Visual Basic, comparison binds tighter than Not, and Not binds tighter than And. So
        ' this reads as (Not opt05.Checked) And (chk01 is Checked).
        If Not opt05.Checked And chk01.CheckState = CheckState.Checked Then
            Label38.Enabled = True
            lblDI02.Enabled = True
        Else
            Label38.Enabled = False
            lblDI02.Enabled = False
        End If
    End Sub

    Private Sub DI3Enablen()
        If chk03.CheckState = CheckState.Checked Then
            Label40.Enabled = True
            lblDI03.Enabled = True
        Else
            Label40.Enabled = False
            lblDI03.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Switching ports stops every timer before touching the port, then rebuilds the whole session.
    ''' Because the boxes are emptied at the end, no value read over the old port stays on screen.
    ''' </summary>
    Private Sub ChangeComportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeComportToolStripMenuItem.Click
        Dim txtBox As TextBox

        'Kill all Timers
        t_Led.Interval = 100
        ' The intervals are restored to their start values while the timers are disabled.
        ' t_Interval is later restarted with its 500 ms value.
        t_TimeOut.Interval = 2000
        t_Interval.Interval = 500
        t_Led.Enabled = False
        t_TimeOut.Enabled = False
        t_Interval.Enabled = False
        t_StatusText.Enabled = False

        Try
            ' DiscardInBuffer throws when the port is not open, which is why it is wrapped in an
            ' empty Try.
            SerialPort1.DiscardInBuffer()
        Catch ex As Exception
        End Try

        'Close Port
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If

        'Open new Dialog and change Comport
        f = New fComPort
        f.ShowDialog()
        ' PortName is only replaced after OK, and the new name is taken from myComport. On Cancel,
        ' the old name is reopened below.
        If f.DialogResult = Windows.Forms.DialogResult.OK Then
            SerialPort1.PortName = myComport
        End If
        f.Dispose()

        'Open new Port and flush InBuffer and OutBuffer
        Try
            ' If opening fails, the error is shown, but the reset below still runs. t_Interval is
            ' then enabled with the port still closed.
            SerialPort1.Open()
            SerialPort1.DiscardInBuffer()
            SerialPort1.DiscardOutBuffer()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            If Debugger.IsAttached Then Debugger.Break()
        End Try

        'delete all user inputs 
        ' Resetting pStart stops the option and check box handlers from parsing the now empty text
        ' boxes until it is set again, and lets the emptied registers empty the user's fields.
        pStart = False
        ' ForeColor, Text and Tag are all reset for every box in TextBoxCollection, so any marking
        ' stored in them is lost too.
        For Each txtBox In TextBoxCollection
            txtBox.ForeColor = System.Drawing.SystemColors.WindowText
            txtBox.Text = ""
            txtBox.Tag = ""
        Next

        ' nActProgState gerade_gestartet together with t_Interval restarts the device communication
        ' from its first state.
        nActProgState = ePSt.gerade_gestartet
        t_Interval.Enabled = True

    End Sub

    ''' <summary>
    ''' Stores "de" in the setting file and switches both the UI culture and the formatting culture
    ''' of the current thread to de-DE, so later number and text conversions on this thread use
    ''' German rules.
    ''' </summary>
    Private Sub TSMILanguageDE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMILanguageDE.Click
        Dim culture As CultureInfo

        TSMILanguageEN.Checked = False
        TSMILanguageDE.Checked = True

        WritePrivateProfileString("MAIN", "language", "de", mySettingFile)
        culture = New CultureInfo("de-DE")
        System.Threading.Thread.CurrentThread.CurrentUICulture = culture
        System.Threading.Thread.CurrentThread.CurrentCulture = culture

        slanguage = "de"
        ' slanguage is set before ChangeTextLanguage is called, and the volume flow handlers read
        ' it to choose their messages.
        ChangeTextLanguage()
    End Sub

    Private Sub TSMILanguageEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMILanguageEN.Click
        Dim culture As CultureInfo = Nothing
        TSMILanguageEN.Checked = True
        TSMILanguageDE.Checked = False

        WritePrivateProfileString("MAIN", "language", "en", mySettingFile)
        ' An empty culture name gives the invariant culture, so English mode formats numbers with
        ' a dot as the decimal separator.
        culture = New CultureInfo("")
        System.Threading.Thread.CurrentThread.CurrentUICulture = culture
        System.Threading.Thread.CurrentThread.CurrentCulture = culture

        slanguage = "en"
        ChangeTextLanguage()

    End Sub

    ''' <summary>
    ''' Fills the T-Box labels from the lblMC label that matches the checked opt00 to opt05 and sets
    ''' which extra fields are visible. If none of these buttons is checked, the texts and
    ''' visibility stay as they were. Blocks written later override earlier ones if more than one
    ''' button is checked.
    ''' </summary>
    Public Sub SetPicsAndLabels()
        'T-Box/Volumen
        If opt00.Checked Then
            ' Visibility by button: Label74 and Label75 show for opt02 to opt05; Label71 shows for
            ' opt00, opt01 and opt03; txtOffset and Label73 show only for opt03.
            Label45.Text = lblMC03.Text
            Label74.Text = lblMC03.Text
            Label74.Visible = False
            Label75.Visible = False
            Label46.Text = lblMC03.Text
            Label71.Visible = True
            txtOffset.Visible = False
            Label73.Visible = False
        End If
        If opt01.Checked Then
            Label45.Text = lblMC04.Text
            Label74.Text = lblMC04.Text
            Label74.Visible = False
            Label75.Visible = False
            Label46.Text = lblMC04.Text
            Label71.Visible = True
            txtOffset.Visible = False
            Label73.Visible = False
        End If
        If opt02.Checked Then
            Label45.Text = lblMC05.Text
            Label74.Text = lblMC05.Text
            Label74.Visible = True
            Label75.Visible = True
            Label46.Text = lblMC05.Text
            Label71.Visible = False
            txtOffset.Visible = False
            Label73.Visible = False
        End If
        If opt03.Checked Then
            Label45.Text = lblMC06.Text
            Label74.Text = lblMC06.Text
            Label74.Visible = True
            Label75.Visible = True
            Label46.Text = lblMC06.Text
            Label71.Visible = True
            txtOffset.Visible = True
            Label73.Visible = True
        End If
        If opt04.Checked Then
            Label45.Text = lblMC07.Text
            Label74.Text = lblMC07.Text
            Label74.Visible = True
            Label75.Visible = True
            Label46.Text = lblMC07.Text
            Label71.Visible = False
            txtOffset.Visible = False
            Label73.Visible = False
        End If
        If opt05.Checked Then
            Label45.Text = lblMC08.Text
            Label74.Text = lblMC08.Text
            Label74.Visible = True
            Label75.Visible = True
            Label46.Text = lblMC08.Text
            Label71.Visible = False
            txtOffset.Visible = False
            Label73.Visible = False
        End If


        'T-Box/Zustand
        If opt00.Checked Or opt01.Checked Or opt02.Checked Or opt03.Checked Or opt04.Checked Then
            ' For opt00 to opt04, both outputs get pic_plus and the upper/lower positions
            ' regardless of opt12 and opt14. Only opt05, or no button checked, falls through to
            ' the per-output choice below.
            PictureBox1.BackgroundImage = CType(rmPictures.GetObject("pic_plus"), System.Drawing.Image)
            PictureBox4.BackgroundImage = CType(rmPictures.GetObject("pic_plus"), System.Drawing.Image)

            Label39.Location = New Point(561, 141)
            Label4.Location = New Point(561, 141)
            Label45.Location = New Point(286, 35)
            Label46.Location = New Point(286, 35)
            ' opt06 puts Label56 text into Label47 and Label51; otherwise all four labels take
            ' Label53 text.
            If opt06.Checked Then
                Label47.Text = Label56.Text
                Label50.Text = Label53.Text
                Label51.Text = Label56.Text
                Label52.Text = Label53.Text
            Else
                Label47.Text = Label53.Text
                Label50.Text = Label53.Text
                Label51.Text = Label53.Text
                Label52.Text = Label53.Text
            End If
        Else
            '********* Ausgang Oeffnen
            If opt12.Checked Then
                ' With opt12, output 1 gets pic_plus, Label39 at y 141 and Label45 at y 35.
                ' Otherwise it gets pic_minus and the two y values are swapped to 30 and 136, and
                ' so are the texts of Label47 and Label50.
                PictureBox1.BackgroundImage = CType(rmPictures.GetObject("pic_plus"), System.Drawing.Image)
                Label39.Location = New Point(561, 141)
                Label45.Location = New Point(286, 35)
                Label47.Text = Label56.Text
                Label50.Text = Label53.Text
            Else
                PictureBox1.BackgroundImage = CType(rmPictures.GetObject("pic_minus"), System.Drawing.Image)
                Label39.Location = New Point(561, 30)
                Label45.Location = New Point(286, 136)
                Label47.Text = Label53.Text
                Label50.Text = Label56.Text
            End If

            '********* Ausgang Meldung
            If opt14.Checked Then
                ' Output 2 follows the same pattern for opt14, using PictureBox4, Label4, Label46,
                ' Label51 and Label52.
                PictureBox4.BackgroundImage = CType(rmPictures.GetObject("pic_plus"), System.Drawing.Image)
                Label4.Location = New Point(561, 141)
                Label46.Location = New Point(286, 35)
                Label51.Text = Label56.Text
                Label52.Text = Label53.Text
            Else
                PictureBox4.BackgroundImage = CType(rmPictures.GetObject("pic_minus"), System.Drawing.Image)
                Label4.Location = New Point(561, 30)
                Label46.Location = New Point(286, 136)
                Label51.Text = Label53.Text
                Label52.Text = Label56.Text
            End If

        End If
    End Sub

    ''' <summary>
    ''' Enables the terminal labels of the schema (DI1, DI2, DI3, DO1 .. DO5) by the same rules as
    ''' DI2Enablen, DI3Enablen and opt_CheckedChanged.
    ''' </summary>
    Public Sub SetPicsAndLabels_Schema()
        Label76.Enabled = True
        ' Label77 follows lblDI02 and Label78 follows lblDI03. Label79 follows lblDO1, and Label81
        ' and Label82 follow lblDO3 and lblDO4, while the remaining terminals stay enabled.
        Label77.Enabled = Not opt05.Checked And chk01.CheckState = CheckState.Checked
        Label78.Enabled = chk03.CheckState = CheckState.Checked
        Label79.Enabled = Not opt05.Checked
        Label80.Enabled = True
        Label81.Enabled = opt07.Checked
        Label82.Enabled = opt07.Checked
        Label83.Enabled = True
    End Sub

End Class
