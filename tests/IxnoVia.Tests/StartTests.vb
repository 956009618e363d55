''' <summary>Start, language, flow unit, tab guard, end, and the admin and eeprom files.</summary>
Public Class StartTests

    <Fact>
    Public Sub StartReadsTheSettingsAndShowsTheScanningBox()
        ' Extra settings lines are appended after language and comport.
        Using h As New Harness("volflowunit=m³/h")
            h.StartDevice()
            Dim f As fMain = Harness.Open()
            Assert.Equal("IxnoVia V1.0", Harness.OnUi(Function() f.Text))
            Assert.Equal(New Size(800, 677), Harness.OnUi(Function() f.Size))
            ' A lower child index is nearer the front in WinForms z-order, so the scanning box
            ' covers the tab control.
            Assert.True(Harness.OnUi(Function() f.gbScanning.Visible AndAlso f.Controls.GetChildIndex(f.gbScanning) < f.Controls.GetChildIndex(f.TabControl)))
            Assert.True(Harness.OnUi(Function() f.TSMIVolumeFlowUnitmh.Checked AndAlso f.TSMILanguageEN.Checked))
            ' The port name comes from the comport setting the harness writes.
            Assert.Equal(Harness.Link, Harness.OnUi(Function() f.SerialPort1.PortName))
            ' 120 l/s from the device shows as 432 m³/h
            Harness.WaitFor(Function() f.txtIn03.Text = "432")
        End Using
    End Sub

    <Fact>
    Public Sub WithoutAPortTheComPortDialogComesFirstAndCancelEnds()
        Using h As New Harness()
            ' Overwriting the settings without a comport line forces the port dialog at start.
            File.WriteAllLines(Path.Combine(h.AppData, "settings"), {"[MAIN]", "language=en"})
            ' Queued before Open because fComPort appears modally while the form starts.
            Harness.Answer("Cancel")
            Dim f As fMain = Harness.Open()
            Assert.Equal({"fComPort"}, Harness.Dialogs)
            ' Cancel runs End, which the harness records instead of exiting, and the window ends
            ' disposed.
            Assert.True(Harness.OnUi(Function() f.IsDisposed))
            Assert.Null(h.Setting("comport"))
        End Using
    End Sub

    <Fact>
    Public Sub LanguageSwitchesEveryTextAndIsRemembered()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Open()
            ' Switching language rewrites the visible texts at once and stores the choice in the
            ' settings.
            Harness.OnUi(Sub() f.TSMILanguageDE.PerformClick())
            Assert.Equal("Allgemein", Harness.OnUi(Function() f.TabPageMain.Text))
            Assert.Equal("Gerät wird gesucht ...", Harness.OnUi(Function() f.Label37.Text))
            Assert.Equal("de", h.Setting("language"))
            ' Reopening reads the stored language, so German is checked at start.
            Harness.OnUi(Sub() f.Close())
            f = Harness.Open()
            Assert.True(Harness.OnUi(Function() f.TSMILanguageDE.Checked AndAlso Not f.TSMILanguageEN.Checked))
            Assert.Equal("Betriebsart", Harness.OnUi(Function() f.GroupBox3.Text))
            Harness.OnUi(Sub() f.TSMILanguageEN.PerformClick())
            Assert.Equal("Mode", Harness.OnUi(Function() f.GroupBox3.Text))
        End Using
    End Sub

    <Fact>
    Public Sub FlowUnitIsRememberedAndOffersToClose()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Open()
            ' "No" keeps the window open, but the new unit is saved anyway.
            Harness.Answer("No")
            Harness.OnUi(Sub() f.TSMIVolumeFlowUnitmh.PerformClick())
            Assert.Equal("m³/h", h.Setting("volflowunit"))
            Assert.False(Harness.OnUi(Function() f.IsDisposed))
            ' "Yes" accepts the offer and closes the window.
            Harness.Answer("Yes")
            Harness.OnUi(Sub() f.TSMIVolumeFlowUnitls.PerformClick())
            Assert.Equal("l/s", h.Setting("volflowunit"))
            Assert.True(Harness.OnUi(Function() f.IsDisposed))
        End Using
    End Sub

    <Fact>
    Public Sub LeavingATabIsRefusedWhileEditsArePendingOrTheUnitTypeIsMissing()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            ' With no pending edits the tab switch is allowed.
            Harness.OnUi(Sub() f.TabControl.SelectedIndex = 1)
            Assert.Equal(1, Harness.OnUi(Function() f.TabControl.SelectedIndex))
            ' A pending edit makes the control snap back to tab 1.
            Harness.OnUi(Sub() f.txtIn06.Text = "250")
            Harness.OnUi(Sub() f.TabControl.SelectedIndex = 2)
            Assert.Equal(1, Harness.OnUi(Function() f.TabControl.SelectedIndex))
            Harness.OnUi(Sub() f.cmdCancel.PerformClick())
            ' After Cancel, writing register 26 directly with 8192, and then with 1, still leaves
            ' the switch refused.
            Harness.OnUi(Sub() f.txt26.Text = "8192")
            Harness.OnUi(Sub() f.TabControl.SelectedIndex = 2)
            Assert.Equal(1, Harness.OnUi(Function() f.TabControl.SelectedIndex))
            Harness.OnUi(Sub() f.txt26.Text = "1")
            Harness.OnUi(Sub() f.TabControl.SelectedIndex = 2)
            Assert.Equal(1, Harness.OnUi(Function() f.TabControl.SelectedIndex))
        End Using
    End Sub

    <Fact>
    Public Sub EndWaitsForTheStopTimerAndClosesThePort()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            ' The port is taken before End, because the form is disposed afterwards.
            Dim port As IO.Ports.SerialPort = Harness.OnUi(Function() f.SerialPort1)
            Harness.OnUi(Sub() f.EndToolStripMenuItem.PerformClick())
            Assert.True(Harness.OnUi(Function() f.IsDisposed))
            Assert.False(port.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub AdminWidensTheWindowAndEepromShowsItsButton()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Open()
            Assert.Equal(800, Harness.OnUi(Function() f.Width))
            Assert.False(Harness.OnUi(Function() f.cmdEEPROM.Visible))
            Harness.OnUi(Sub() f.Close())
            ' The admin and eeprom files are created empty, so their presence alone changes the
            ' next start.
            File.WriteAllText(Path.Combine(h.AppData, "admin"), "")
            File.WriteAllText(Path.Combine(h.AppData, "eeprom"), "")
            f = Harness.Open()
            ' The window grows by 222 pixels (800 to 1022), and gb00 lies entirely in that added
            ' strip.
            Assert.Equal(1022, Harness.OnUi(Function() f.Width))
            Assert.True(Harness.OnUi(Function() f.gb00.Right <= f.ClientSize.Width AndAlso f.gb00.Left >= 800))
            Assert.True(Harness.OnUi(Function() f.cmdEEPROM.Visible))
        End Using
    End Sub

End Class
