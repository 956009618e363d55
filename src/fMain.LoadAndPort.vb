Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports System.Resources
Imports System.Reflection
Imports System.Globalization
Imports System.Diagnostics
Imports System.Text
Imports System.ComponentModel
Imports System.Drawing.Graphics

Partial Public Class fMain
    Inherits System.Windows.Forms.Form

#Region "Main"
    '---------------------------------------------------------------------------------------------------------------------
    '
    '   fMain.Load()
    '
    'Beschreibung:
    '   Ausführen von Programm-Initialisierungen
    '
    'Parameter:
    '   sender - Objekt, das zum Aufruf der Methode geführt hat
    '   e      - EventArgs, die e.g. Eigenschaften für Ereignisdaten enthalten.
    '
    'Rückgabewert:
    ' --
    '
    'Ausnahmen:
    '                    FileNotFoundException        - wird ausgelöst, wenn die Anwendung versucht, eine Datei oder Ressource durch eine Manifestdatei zu laden, 
    '                                                   die zum Zeitpunkt der Laufzeit nicht gefunden wurde.
    '                    FileLoadException            - wird ausgelöst, wenn die Anwendung eine Assemblydatei findet, in deren Manifest aber möglicherweise 
    '                                                   eine falsche Zuordnung erfolgt ist.
    '                    BadImageFormatException      - wird ausgelöst, wenn eine Datei ausgeführt wird, die kein gültiges ausführbares Image ist.
    '                    ArgumentNullException        - wird ausgelöst, wenn eine Referenz auf null (Nothing in Visual Basic) an eine Methode übergeben wird, die 
    '                                                   dies nicht akzeptiert.
    '                    ArgumentOutOfRangeException  - wird ausgelöst, wenn der Wert eines Argument außerhalb des zulässigen Wertebereichs liegt, den die aufgerufene 
    '                                                   Methode definiert.
    '                    FormatException              - wird ausgelöst, wenn das Format des Arguments ungültig ist.
    '                    OutOfMemoryException         - wird ausgelöst, wenn der verfügbare Arbeitsspeicher für ein Objekt nicht ausreicht.
    '                    PlatformNotSupportedException - wird ausgelöst, wenn der zugrunde liegende Plattformbetrieb den Dienst nicht unterstützt.
    '
    'Status: OK
    '
    'Date: 25.06.2010
    '
    'Nach Prüfung durch:
    '
    ' Verlauf:
    '                                       --     -------------------------------------------------------------------------
    '                                       025    Bereicheliste Initialisieren
    '
    ' --
    '---------------------------------------------------------------------------------------------------------------------
    '
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myNfo As FileInfo
        Dim g As Graphics
        Dim nDpiX As Single
        Dim s, myAdminFile As String
        Dim myTextBox As TextBox

        Dim lResult As Integer
        Dim myIniBuffer As New StringBuilder
        ' The 255 spaces set the maximum length of each settings value read below. s is taken
        ' fresh from this buffer before every read.
        myIniBuffer.Append(" "c, 255)

        ' The start time is taken before any settings are read or checks are made.
        b_main.dStart = DateTime.Now

        ' Byte-array Read and Write below are not affected by this encoding. It applies only to
        ' the text methods of the port.
        SerialPort1.Encoding = New UnicodeEncoding()

        b_main.rm = New ResourceManager("IxnoVia.fMain", Assembly.GetExecutingAssembly())
        b_main.rmPictures = New ResourceManager("IxnoVia.Resources", Assembly.GetExecutingAssembly())
        ' txtOffset and cmdDummy are placed exactly over txtIn24 and cmdApply, so each pair
        ' occupies one spot on the form.
        txtOffset.Location = txtIn24.Location
        cmdDummy.Location = cmdApply.Location

        Me.Text = String.Format("{0} V{1}.{2}", My.Application.Info.ProductName, My.Application.Info.Version.Major.ToString, My.Application.Info.Version.Minor.ToString())

        ' set global debug file variable
        b_main.myDebugFile = Application.UserAppDataPath
        ' UserAppDataPath may lack a trailing backslash, and the file name must be joined after
        ' one.
        If Not b_main.myDebugFile.EndsWith("\") Then b_main.myDebugFile &= "\"
        b_main.myDebugFile &= "debug.txt"

        ' check if file exists
        myNfo = New FileInfo(b_main.myDebugFile)

        ' Only the existence of the debug file switches logging on. Its content is not read.
        If myNfo.Exists Then b_main.bDebug = True

        ' set global ID0/ID1 file variable
        b_main.myUserIDFile = Application.UserAppDataPath
        If Not b_main.myUserIDFile.EndsWith("\") Then b_main.myUserIDFile &= "\"
        b_main.myUserIDFile &= "fentario"

        ' check if file exists
        myNfo = New FileInfo(b_main.myUserIDFile)
        ' Only the presence of this file matters here. Its content is not read.
        If myNfo.Exists Then
            b_main.ID_1 = &H80
            b_main.ID_2 = &HFF
        End If

        ' set global EEPROM file variable
        b_main.myEEPromFile = Application.UserAppDataPath
        If Not b_main.myEEPromFile.EndsWith("\") Then b_main.myEEPromFile &= "\"
        b_main.myEEPromFile &= "eeprom"

        ' check file
        myNfo = New FileInfo(b_main.myEEPromFile)
        ' The EEPROM button stays hidden unless this file exists.
        If myNfo.Exists Then
            cmdEEPROM.Visible = True
        End If

        ' set global Admin file variable
        myAdminFile = Application.UserAppDataPath
        If Not myAdminFile.EndsWith("\") Then myAdminFile &= "\"
        myAdminFile &= "admin"

        ' check file
        Dim myAdminNfo As FileInfo = New FileInfo(myAdminFile)
        If myAdminNfo.Exists Then
            ' With the admin file present the form is 1022 pixels wide. Otherwise it is 800 wide
            ' and centred by hand.
            Me.Size = New Size(1022, 677)
        Else
            ' Manual start position is needed, or Windows would override the Location set below.
            StartPosition = FormStartPosition.Manual
            Me.Size = New Size(800, 677)
            ' Integer division centres the form in the working area. E.g. a working area of 1920 x
            ' 1040 gives (1120 \ 2, 363 \ 2) = (560, 181).
            Me.Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) \ 2, (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) \ 2)
        End If


        ' Setting
        b_main.mySettingFile = Application.UserAppDataPath
        If Not b_main.mySettingFile.EndsWith("\") Then b_main.mySettingFile &= "\"
        b_main.mySettingFile &= "settings"

        ' Load VolFlowUnit
        s = myIniBuffer.ToString
        lResult = GetPrivateProfileString("MAIN", "volflowunit", "", s, s.Length, b_main.mySettingFile)
        ' lResult is the number of characters copied, so the substring drops the padding. A
        ' missing key returns the default "" and a count of 0, which gives an empty string.
        b_main.VolFlowUnit = s.Substring(0, lResult)

        If String.IsNullOrEmpty(b_main.VolFlowUnit) Then b_main.VolFlowUnit = "l/s"

        ' Only the exact strings "l/s" and "m³/h" are recognised. Any other stored value falls
        ' back to "l/s".
        Select Case b_main.VolFlowUnit
            Case "l/s"
                TSMIVolumeFlowUnitls.CheckState = Windows.Forms.CheckState.Checked
            Case "m³/h"
                TSMIVolumeFlowUnitmh.CheckState = Windows.Forms.CheckState.Checked
            Case Else
                b_main.VolFlowUnit = "l/s"
                TSMIVolumeFlowUnitls.CheckState = Windows.Forms.CheckState.Checked
        End Select

        ' Load Language
        s = myIniBuffer.ToString
        lResult = GetPrivateProfileString("MAIN", "language", "", s, s.Length, b_main.mySettingFile)
        b_main.slanguage = s.Substring(0, lResult)

        ' An empty or unknown language value falls back to the first two letters of the thread
        ' culture. Any culture other than German selects English.
        Select Case b_main.slanguage
            Case "de"
                TSMILanguageDE_Click(Me, EventArgs.Empty)
            Case "en"
                TSMILanguageEN_Click(Me, EventArgs.Empty)
            Case Else
                Dim ci As System.Globalization.CultureInfo
                ci = System.Threading.Thread.CurrentThread.CurrentCulture
                Dim sCurrentCICulture As String
                sCurrentCICulture = ci.IetfLanguageTag.Substring(0, 2)
                Select Case sCurrentCICulture
                    Case "de"
                        TSMILanguageDE_Click(Me, EventArgs.Empty)
                    Case Else
                        TSMILanguageEN_Click(Me, EventArgs.Empty)
                End Select
        End Select

        ' check DPI setting
        g = Me.CreateGraphics()
        nDpiX = g.DpiX
        g.Dispose()

        ' Only exactly 96 dpi is accepted. Any other value, for example 120, shows the message and
        ' ends the program.
        If nDpiX <> 96.0F Then
            ' TopMost keeps the message box in front while the main form is not yet shown. It is
            ' reset before closing.
            Me.TopMost = True

            Select Case b_main.slanguage
                Case "de"
                    MessageBox.Show("Dieses Programm benötigt ""kleine Schriftarten (96dpi)""." + Environment.NewLine + _
                "Bitte ändern Sie Ihre Systemeinstellungen.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    MessageBox.Show("This program needs ""small fonts (96dpi)""." + Environment.NewLine + _
                             "Please change your system settings.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
            Me.TopMost = False
            ' Close inside Load still raises frmMain_FormClosing, so that handler must cope with
            ' timers that were never started and a port that was never opened.
            Me.Close()
            ' Return is required so that no timer setup, port dialog or cmdStart_Click runs after
            ' Close.
            Return
        End If

        ' check screen resolution
        If System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Width < 1024 Or System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Height < 768 Then
            ' Either dimension below the limit ends the program, e.g. 1280 x 720 fails on height.
            ' The full monitor size is checked, not the working area.
            Me.TopMost = True
            Select Case b_main.slanguage
                Case "de"
                    MessageBox.Show("Falsche Bildschirmauflösung!" + Environment.NewLine + Environment.NewLine + "Dieses Programm benötigt mindestens 1024 x 768 Pixel.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    MessageBox.Show("Wrong screen resolution!" + Environment.NewLine + Environment.NewLine + "This program needs 1024 * 768 pixel.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
            Me.TopMost = False
            Me.Close()
            Return
        End If

        ' enable timer
        t_Led.Interval = 100
        t_TimeOut.Interval = 2000
        t_Interval.Interval = 500
        t_StatusText.Interval = 1000
        t_Led.Enabled = False
        t_TimeOut.Enabled = False
        t_Interval.Enabled = False
        t_StatusText.Enabled = False
        ' put page 3 (scanning) in same position as other pages
        gbScanning.Size = TabControl.Size
        gbScanning.Location = TabControl.Location
        lblLED.BorderStyle = BorderStyle.None

        ' Set text output fields
        txtIn04.Location = txtIn03.Location
        txtIn05.Location = txtIn03.Location
        txtIn44.Location = txtIn03.Location
        txtIn07.Location = txtIn06.Location
        txtIn08.Location = txtIn06.Location
        txtIn45.Location = txtIn06.Location
        txtIn10.Location = txtIn09.Location
        txtIn11.Location = txtIn09.Location
        txtIn46.Location = txtIn09.Location
        txtIn13.Location = txtIn12.Location
        txtIn14.Location = txtIn12.Location
        txtIn47.Location = txtIn12.Location
        txtIn16.Location = txtIn15.Location
        txtIn17.Location = txtIn15.Location
        txtIn19.Location = txtIn18.Location
        txtIn20.Location = txtIn18.Location
        txtIn48.Location = txtIn18.Location
        txtIn22.Location = txtIn21.Location
        txtIn23.Location = txtIn21.Location
        txtIn49.Location = txtIn21.Location

        ' The counter frequency is fixed while the system runs, so reading it once at startup is
        ' enough.
        QueryPerformanceFrequency(timerFreq)

        ' init vars
        b_main.nActProgState = ePSt.gerade_gestartet
        b_main.pStart = False
        ' TextBoxCollection must be filled before the Tag reset below and before any setTextBox
        ' call, since both index into it.
        b_main.GroupTextBoxes()

        ' reset tags
        For Each myTextBox In b_main.TextBoxCollection
            ' Every Tag starts empty. setTextBox later keeps the last value written by code in
            ' Tag.
            myTextBox.Tag = ""
        Next

        ' LED
        PictureBox2.BackgroundImage = DirectCast(b_main.rmPictures.GetObject("AI"), Image)

        ' get desired port
        s = myIniBuffer.ToString
        lResult = GetPrivateProfileString("MAIN", "comport", "", s, s.Length, b_main.mySettingFile)
        b_main.myComport = s.Substring(0, lResult)

        ' A stored port name shorter than four characters, e.g. "" or "CO", opens the port dialog.
        ' "COM1" is accepted as it stands.
        If String.IsNullOrEmpty(b_main.myComport) Or b_main.myComport.Length < 4 Then
            ' choose port
            Me.TopMost = True
            f = New fComPort
            f.ShowDialog()
            Me.TopMost = False

            ' Only Cancel ends the program here. Any other result continues to cmdStart_Click.
            If f.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Return
            End If
        End If

        ' start
        cmdStart_Click(Me, Nothing)

    End Sub

    '---------------------------------------------------------------------------------------------------------------------
    '
    '   fMain.FormClosing()
    '
    'Beschreibung:
    '   Wird beim Schließen des Programmes ausgeführt
    '
    'Parameter:
    '   sender - Objekt, das zum Aufruf der Methode geführt hat
    '   e      - FormClosingEventArgs, die e.g. Eigenschaften für Ereignisdaten enthalten.
    '
    'Rückgabewert:
    ' --
    '
    'Ausnahmen:
    '                        ArgumentNullException           - wird ausgelöst, wenn eine Referenz auf null (Nothing in Visual Basic) an eine Methode übergeben wird, 
    '                                                          die dies nicht akzeptiert.
    '
    'Status: OK
    '
    'Date: 25.06.2010
    '
    'Nach Prüfung durch:
    '
    ' Verlauf:
    '                                       --     -------------------------------------------------------------------------
    '
    '
    ' --
    '---------------------------------------------------------------------------------------------------------------------
    '
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Me.Cursor = Cursors.WaitCursor

        ' Clear buffer
        Try
            ' DiscardInBuffer throws when the port is not open, which happens when the form closes
            ' from Load before cmdStart_Click has run, so the failure is ignored.
            SerialPort1.DiscardInBuffer()
        Catch ex As Exception

        End Try

        t_Interval.Enabled = False
        t_TimeOut.Enabled = False
        t_Led.Enabled = False
        t_StatusText.Enabled = False

        t_stop.Start()

        ' This loop keeps processing window messages so that t_stop's Tick can run on the UI
        ' thread. Closing does not continue until bStop is True.
        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until Me.bStop = True
        Me.Cursor = Cursors.Default

        Try
            ' Closing can also happen from Load before the port was opened. Any exception here is
            ' ignored so the form can still close.
            SerialPort1.Close()
        Catch ex As Exception

        End Try

    End Sub

    '---------------------------------------------------------------------------------------------------------------------
    '
    '   fMain.SerialPort1_PinChanged()
    '
    'Beschreibung:
    '   Wird bei einem Handshaking-Pin-Wechsel ausgeführt
    '
    'Parameter:
    '   sender - Objekt, das zum Aufruf der Methode geführt hat
    '   e      - SerialPinChangedEventArgs, die e.g. Eigenschaften für Ereignisdaten enthalten.
    '
    'Rückgabewert:
    ' --
    '
    'Ausnahmen:
    '                        SystemException         - alle Systemausnahmen.
    '
    'Status: OK
    '
    'Date: 25.06.2010
    '
    'Nach Prüfung durch:
    '
    ' Verlauf:
    '                                       --     -------------------------------------------------------------------------
    '
    '
    ' --
    '---------------------------------------------------------------------------------------------------------------------
    '
    Private Sub SerialPort1_PinChanged(ByVal sender As Object, ByVal e As System.IO.Ports.SerialPinChangedEventArgs) Handles SerialPort1.PinChanged
        If b_main.bDebug Then
            ' Each entry reopens the log in append mode and closes it again, so every line is on
            ' disk once written.
            StreamDebug = New StreamWriter(b_main.myDebugFile, True)
            StreamDebug.WriteLine(Date.Now.ToShortDateString _
                                  & " " & DateTime.Now.ToLongTimeString _
                                  & " SerialPort1_PinChanged ")
            StreamDebug.Close()
        End If
    End Sub

    '---------------------------------------------------------------------------------------------------------------------
    '
    '   fMain.SerialPort1_ErrorReceived()
    '
    'Beschreibung:
    '   Wird bei einer Übertragungs-Störung ausgeführt
    '
    'Parameter:
    '   sender - Objekt, das zum Aufruf der Methode geführt hat
    '   e      - SerialErrorReceivedEventArgs, die e.g. Eigenschaften für Ereignisdaten enthalten.
    '
    'Rückgabewert:
    ' --
    '
    'Ausnahmen:
    '                        SystemException         - alle Systemausnahmen.
    '
    'Status: OK
    '
    'Date: 25.06.2010
    '
    'Nach Prüfung durch:
    '
    ' Verlauf:
    '                                       --     -------------------------------------------------------------------------
    '
    '
    ' --
    '---------------------------------------------------------------------------------------------------------------------
    '
    Private Sub SerialPort1_ErrorReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles SerialPort1.ErrorReceived
        If b_main.bDebug Then
            StreamDebug = New StreamWriter(b_main.myDebugFile, True)
            ' Each known error type gets its own label. Any other type is logged with e.ToString.
            Select Case e.EventType
                Case IO.Ports.SerialError.Frame
                    StreamDebug.WriteLine(Date.Now.ToLongDateString _
                              & " " & DateTime.Now.ToLongTimeString _
                              & " SerialPort1_ErrorReceived - IO.Ports.SerialError.Frame - ")
                Case IO.Ports.SerialError.Overrun
                    StreamDebug.WriteLine(DateTime.Now.ToLongDateString _
                              & " " & DateTime.Now.ToLongTimeString _
                              & " SerialPort1_ErrorReceived - IO.Ports.SerialError.Overrun - ")
                Case IO.Ports.SerialError.RXOver
                    StreamDebug.WriteLine(DateTime.Now.ToLongDateString _
                              & " " & DateTime.Now.ToLongTimeString _
                              & " SerialPort1_ErrorReceived - IO.Ports.SerialError.RXOver - ")
                Case IO.Ports.SerialError.RXParity
                    StreamDebug.WriteLine(DateTime.Now.ToLongDateString _
                              & " " & DateTime.Now.ToLongTimeString _
                              & " SerialPort1_ErrorReceived - IO.Ports.SerialError.RXParity - ")
                Case IO.Ports.SerialError.TXFull
                    StreamDebug.WriteLine(DateTime.Now.ToLongDateString _
                              & " " & DateTime.Now.ToLongTimeString _
                              & " SerialPort1_ErrorReceived - IO.Ports.SerialError.TXFull - ")
                Case Else
                    StreamDebug.WriteLine(DateTime.Now.ToLongDateString _
                              & " " & DateTime.Now.ToLongTimeString _
                              & " SerialPort1_ErrorReceived - " & e.ToString)
            End Select
            StreamDebug.Close()
        End If
    End Sub

    '---------------------------------------------------------------------------------------------------------------------
    '
    '   fMain.SerialPort1_DataReceived()
    '
    'Beschreibung:
    '   Wird bei einem Datenempfang ausgeführt
    '
    'Parameter:
    '   sender - Objekt, das zum Aufruf der Methode geführt hat
    '   e      - SerialDataReceivedEventArgs, die e.g. Eigenschaften für Ereignisdaten enthalten.
    '
    'Rückgabewert:
    ' --
    '
    'Ausnahmen:
    '                        SystemException         - alle Systemausnahmen.
    '
    'Status: OK
    '
    'Date: 25.06.2010
    '
    'Nach Prüfung durch:
    '
    ' Verlauf:
    '                                       --     -------------------------------------------------------------------------
    '
    '
    ' --
    '---------------------------------------------------------------------------------------------------------------------
    '
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Dim nReadLen As Integer
        Dim nStillToRead As Integer

        ' This handler runs on a secondary thread, not the UI thread, so SetCheckResponse is also
        ' called off the UI thread.
        Select Case e.EventType

            Case IO.Ports.SerialData.Chars
                ' get threshold
                nReadLen = SerialPort1.ReceivedBytesThreshold
                nStillToRead = SerialPort1.ReceivedBytesThreshold - SerialPort1.BytesToRead
                ' A reply that is not complete yet stays in the buffer until the next event.
                If nStillToRead > 0 Then Exit Sub
                ReDim RXD(nReadLen - 1)
                ' read data
                SerialPort1.Read(RXD, 0, nReadLen)
                ' handle data
                SetCheckResponse()
            ' Eof is raised when the EOF character arrives. It is only logged and never passed to
            ' SetCheckResponse.
            Case IO.Ports.SerialData.Eof
                If b_main.bDebug Then
                    StreamDebug = New StreamWriter(b_main.myDebugFile, True)
                    StreamDebug.WriteLine(DateTime.Now.ToShortDateString _
                                          & " " & DateTime.Now.ToShortTimeString _
                                          & " IO.Ports.SerialData.Eof received ")
                    StreamDebug.Close()
                End If
        End Select

    End Sub

    '---------------------------------------------------------------------------------------------------------------------
    '
    '   fMain.Send6Bytes()
    '
    'Beschreibung:
    '   Sendet die übergebenen bytes an die serielle Schnittstelle
    '
    'Parameter:
    '   nByte0         - zu sendende Bytes   
    '   nByte1         - zu sendende Bytes
    '   nByte2         - zu sendende Bytes   
    '   nByte3         - zu sendende Bytes
    '   nByte4         - zu sendende Bytes   
    '   nByte5         - zu sendende Bytes
    '   nRThreshold    - Anzahl der Empfangs-Bytes
    '
    'Rückgabewert:
    ' --
    '
    'Ausnahmen:
    '                        InvalidOperationException       - wird ausgelöst, wenn der angegebene Port geöffnet ist.
    '                        ArgumentNullException           - wird ausgelöst, wenn eine Referenz auf null (Nothing in Visual Basic) an eine Methode übergeben wird, 
    '                                                          die dies nicht akzeptiert.
    '                        ArgumentOutOfRangeException     - wird unter Windows 98 ausgelöst, wenn der angegebene Wert außerhalb des zulässigen Bereichs liegt.
    '                        InvalidEnumArgumentException    - wird ausgelöst, wenn ein Parameter kein gültiges Mitglied einer Enumeration ist.
    '                        UnauthorizedAccessException     - unter Windows 98 ausgelöst, wenn der Hardwareanschluss nicht gefunden wird oder vom Betriebssystem oder 
    '                                                          einer anderen Anwendung verwendet wird.
    '                        ArgumentException               - wird ausgelöst, wenn der Zugriff auf die Datei verweigert wird.
    '                        IOException                     - wird ausgelöst, wenn ein E/A-Fehler auftritt.
    '                        UnauthorizedAccessException     - wird ausgelöst, wenn das Lesen eines Ports mit CreateRaw-Flag nicht zulässig ist.
    '                        FileLoadException               - wird ausgelöst, wenn eine Datei gefunden wurde, diese aber nicht geladen werden kann.
    '                        SecurityException              - wird ausgelöst, wenn ein Sicherheitsverstoß erkannt wird.
    '                        SystemException                 - alle Systemausnahmen.
    '
    'Status: OK
    '
    'Date: 25.06.2010
    '
    'Nach Prüfung durch:
    '
    ' Verlauf:
    '                                       --     -------------------------------------------------------------------------
    '
    '
    ' --
    '---------------------------------------------------------------------------------------------------------------------
    '

    Private Function Send6Bytes(ByVal nByte0 As Byte, ByVal nByte1 As Byte, ByVal nByte2 As Byte, ByVal nByte3 As Byte, ByVal nByte4 As Byte, ByVal nByte5 As Byte, nRThreshold As Integer) As Boolean
        SetStatusLED(1)
        ' TXD must already hold at least six elements before the first call. Only indexes 0 to 5
        ' are written and sent.
        TXD(0) = nByte0
        TXD(1) = nByte1
        TXD(2) = nByte2
        TXD(3) = nByte3
        TXD(4) = nByte4
        TXD(5) = nByte5

        ' set read threshold
        SerialPort1.ReceivedBytesThreshold = nRThreshold
        ' start write
        ' A port that failed to open throws here. Nothing is sent, and the timeout below then shows
        ' the scanning box.
        Try
            SerialPort1.Write(TXD, 0, 6)
        Catch ex As Exception
        End Try
        ' set Timeout and return
        t_TimeOut.Enabled = True

        Send6Bytes = Nothing

    End Function
#End Region

#Region "Local Events"
    '---------------------------------------------------------------------------------------------------------------------
    '
    '   fMain.SetTextBox()
    '
    'Beschreibung:
    '   Setzt das Text-Property und Tag-Property des übergebenen index der Textbox-Liste
    '
    'Parameter:
    '   index      - Index der Textbox-Liste, der gesetzt werden soll.
    '   s          - Wert, der gesetzt werden soll
    '
    'Rückgabewert:
    ' --
    '
    'Ausnahmen:
    '                        ArgumentNullException           - wird ausgelöst, wenn eine Referenz auf null (Nothing in Visual Basic) an eine Methode übergeben wird, 
    '                                                          die dies nicht akzeptiert.
    '                        ArgumentOutOfRange_Index        - wird ausgelöst, wenn der index kleiner als null oder gleich oder größer als der Wert des Count-Property ist.
    '
    '
    'Status: OK
    '
    'Date: 25.06.2010
    '
    'Nach Prüfung durch:
    '
    ' Verlauf:
    '                                       --     -------------------------------------------------------------------------
    '                                         
    '
    ' --
    '---------------------------------------------------------------------------------------------------------------------
    '
    Private Sub setTextBox(ByVal index As Integer, ByVal s As String)
        Dim myTextBox As TextBox

        ' index must lie within TextBoxCollection. Text and Tag are given the same value.
        myTextBox = CType(b_main.TextBoxCollection(index), TextBox)
        myTextBox.Text = s
        myTextBox.Tag = s
    End Sub

#End Region

End Class
