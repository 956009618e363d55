' Saves the form's parameter text boxes to a user-chosen INI-style file and loads them back, using
' the profile-string API for all reads and writes. Both menu handlers first read the last used
' file path from the settings file to choose the dialog's start folder. They stop t_Interval and
' t_TimeOut and flush the serial input buffer around the dialog and file work. They restart only
' t_Interval at the end. On load, the file's product name and version are checked before any text
' box is changed.
Imports System.Threading
Imports System.Text
Imports System.IO.Ports

Partial Public Class fMain
    Inherits System.Windows.Forms.Form

    Private a As Boolean

    ''' <summary>
    ''' Saving is allowed only when txt26 holds a suitable bit pattern. After the file is written,
    ''' its full path is stored as lastPath so the next save or load dialog opens in the same
    ''' folder.
    ''' </summary>
    Private Sub SaveParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveParametersToolStripMenuItem.Click
        Dim retval As Int32
        Dim slastPath As String = ""
        Dim nHelp As Int32
        Dim returnedString As New StringBuilder()

        ' The 255-space string is the receive buffer for the profile read. The returned character
        ' count is then used to cut it to the value actually read.
        returnedString.Append(" "c, 255)
        Dim readString As String = returnedString.ToString()

        retval = GetPrivateProfileString("MAIN", "lastPath", "", readString, readString.Length, mySettingFile)
        slastPath = readString.Substring(0, retval)
        ' An empty lastPath, which happens when the key is missing on a first run, falls back to
        ' the user's Documents folder. Otherwise only the folder part of the stored file path is
        ' kept.
        If Not String.IsNullOrEmpty(slastPath) Then
            Dim FInfo As New System.IO.FileInfo(slastPath)
            slastPath = FInfo.DirectoryName
        Else
            slastPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End If

        nHelp = 0
        Try
            ' Text that is not a number, or lies outside the Int16 range, leaves nHelp at 0, so
            ' the save is skipped without a message.
            nHelp = Convert.ToInt16(txt26.Text)
        Catch ex As Exception
        End Try

        ' Both masks must hit at least one set bit. For example, 8193 (&H2001) passes, while 1 or
        ' &H2000 alone fails and nothing else in this handler runs.
        If Not ((nHelp And &H3FI) = 0I) And Not ((nHelp And &H6000I) = 0I) Then

            ' The timers are stopped so they do not fire while the modal dialog is open and the
            ' file is being written.
            t_Interval.Enabled = False
            t_TimeOut.Enabled = False

            Try
                ' DiscardInBuffer throws when the port is not open, so the exception is swallowed
                ' to let saving work without a connection.
                SerialPort1.DiscardInBuffer()
            Catch ex As Exception
            End Try

            Try
                ' The try block keeps an unusable stored folder from stopping the save.
                SFD.InitialDirectory = slastPath
            Catch ex As Exception
            End Try

            'Defaultfilename (Date _ inputs  with .tmc-extension)
            SFD.FileName = String.Concat(New String() {DateTime.Now.Year.ToString, DateTime.Now.Month.ToString("00"), DateTime.Now.Day.ToString("00 "), txtIn00.Text.TrimEnd(New Char() {" "c}).TrimStart(New Char() {" "c}), "_", txtIn01.Text.TrimEnd(New Char() {" "c}).TrimStart(New Char() {" "c}), "_", txtIn02.Text.TrimEnd(New Char() {" "c}).TrimStart(New Char() {" "c})})
            SFD.CheckPathExists = True
            SFD.ValidateNames = True
            SFD.ShowHelp = True
            SFD.AddExtension = True
            SFD.DefaultExt = "tmc"

            SFD.Filter = "IxnoVia files (*.tmc)|*.tmc|All files (*.*)|*.*"
            SFD.FilterIndex = 1

            ' The file is written only on OK. A cancelled dialog still reaches the buffer flush
            ' and timer restart below.
            If SFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim aVersion As String = My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString
                WritePrivateProfileString("MAIN", "ApplicationName", My.Application.Info.ProductName, SFD.FileName)
                WritePrivateProfileString("MAIN", "VB Version", aVersion, SFD.FileName)
                WritePrivateProfileString("MAIN", "PIC Version", txtIn43.Text, SFD.FileName)
                WritePrivateProfileString("MAIN", "time", String.Concat(DateTime.Now.ToLongDateString, " ", DateTime.Now.ToLongTimeString), SFD.FileName)
                ' Profile section names are matched without regard to case, so "Main" and "MAIN"
                ' land in the same section.
                WritePrivateProfileString("Main", "lastuser", lblLastUser.Text, SFD.FileName)
                WritePrivateProfileString("Main", "user", String.Concat(ID_1.ToString, ".", ID_2.ToString), SFD.FileName)

                Me.Cursor = Cursors.WaitCursor

                Dim i As Integer = -1
                Dim aTextBox As TextBox
                For Each aTextBox In TextBoxCollection
                    i = i + 1
                    Dim aName As String = aTextBox.Name
                    ' Each value is wrapped in pipes so that leading and trailing spaces survive
                    ' the profile file. For example, " 12 " is stored as "| 12 |" and the loader
                    ' removes exactly one character from each end.
                    Dim aValue As String = "|" & aTextBox.Text & "|"

                    WritePrivateProfileString("CP", aName, aValue, SFD.FileName)
                Next

                WritePrivateProfileString("MAIN", "lastPath", SFD.FileName, mySettingFile)

            End If

            Try
                SerialPort1.DiscardInBuffer()
            Catch ex As Exception
            End Try

            ' Only t_Interval is restarted here. t_TimeOut stays disabled after this handler.
            t_Interval.Enabled = True
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Loading checks three things in order: the product name, the form of the stored version, and
    ''' its major number. Any failure shows a message in German or English, chosen by slanguage, and
    ''' jumps to Close_and_exit without touching the text boxes.
    ''' </summary>
    Private Sub LoadParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadParametersToolStripMenuItem.Click
        Dim retval As Int32
        Dim slastPath As String = ""
        Dim returnedString As New StringBuilder()
        Dim readString As String
        returnedString.Append(" "c, 255)
        Dim PicVersionNr As String
        Dim readBuffer As String = returnedString.ToString()
        Dim VersionNr As String
        retval = GetPrivateProfileString("MAIN", "lastPath", "", readBuffer, readBuffer.Length, mySettingFile)
        slastPath = readBuffer.Substring(0, retval)
        If Not String.IsNullOrEmpty(slastPath) Then
            Dim FInfo As New System.IO.FileInfo(slastPath)
            slastPath = FInfo.DirectoryName
        Else
            slastPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End If

        t_Interval.Enabled = False
        t_TimeOut.Enabled = False

        Try
            SerialPort1.DiscardInBuffer()
        Catch ex As Exception
        End Try

        OFD.InitialDirectory = slastPath
        OFD.FileName = ""
        OFD.CheckFileExists = True
        OFD.CheckPathExists = True
        OFD.ValidateNames = True
        OFD.ShowHelp = True
        OFD.AddExtension = True
        OFD.DefaultExt = "tmc"

        OFD.Filter = "IxnoVia files (*.tmc)|*.tmc|All files (*.*)|*.*"
        OFD.FilterIndex = 1
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' readBuffer is reset to the full 255-space string before every read, because each
            ' read shortens it to the value just returned.
            readBuffer = returnedString.ToString()
            retval = GetPrivateProfileString("MAIN", "ApplicationName", "", readBuffer, readBuffer.Length, OFD.FileName)
            readString = readBuffer.Substring(0, retval)
            ' A file from another program, or one with no ApplicationName key (which reads as ""),
            ' is rejected here.
            If readString <> My.Application.Info.ProductName Then

                Select Case slanguage
                    Case "de"
                        MessageBox.Show("Diese Datei ist keine gültige  " & My.Application.Info.ProductName & "  Datei.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case Else
                        MessageBox.Show("This file is not a  " & My.Application.Info.ProductName & "  file.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select

                GoTo Close_and_exit
            End If

            readBuffer = returnedString.ToString()
            retval = GetPrivateProfileString("MAIN", "VB Version", "", readBuffer, readBuffer.Length, OFD.FileName)
            VersionNr = readBuffer.Substring(0, retval)

            ' At least three characters are needed for a "major.minor" form such as "1.0".
            If VersionNr.Length < 3 Then
                Select Case slanguage
                    Case "de"
                        MessageBox.Show("Falsche Versionsnummer in der Datei: " & VersionNr & Environment.NewLine & Environment.NewLine & "Diese Datei kann nicht geladen werden.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case Else
                        MessageBox.Show("Invalid Versionnumber in file: " & VersionNr & Environment.NewLine & Environment.NewLine & "This file can not be loaded.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select
                GoTo Close_and_exit
            End If

            ' An index below 1 means there is no dot, or the dot is the first character (as in
            ' ".5"), so there is no major number to compare.
            If VersionNr.IndexOf("."c) < 1 Then
                Select Case slanguage
                    Case "de"
                        MessageBox.Show("Falsche Versionsnummer in der Datei: " & VersionNr & Environment.NewLine & Environment.NewLine & "Diese Datei kann nicht geladen werden.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case Else
                        MessageBox.Show("Invalid Versionnumber in file: " & VersionNr & Environment.NewLine & Environment.NewLine & "This file can not be loaded.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select
                GoTo Close_and_exit
            End If

            readBuffer = returnedString.ToString()
            retval = GetPrivateProfileString("MAIN", "PIC Version", "", readBuffer, readBuffer.Length, OFD.FileName)
            PicVersionNr = readBuffer.Substring(0, retval)

            ' Only the part before the first dot is compared with the running major version, and
            ' the minor part is ignored. For example, "2.7" loads into any 2.x build but not into
            ' 3.0.
            If VersionNr.IndexOf("."c) > 0 Then
                Dim aPart As String = VersionNr.Substring(0, VersionNr.IndexOf("."c))
                Select Case aPart
                    Case My.Application.Info.Version.Major.ToString
                    Case Else
                        Select Case slanguage
                            Case "de"
                                MessageBox.Show("Wegen nichtübereinstimmender Programmversionen kann diese Datei nicht geladen werden." & Environment.NewLine & Environment.NewLine & My.Application.Info.ProductName & " Softwareversion:" & Me.Text & Environment.NewLine & "Gespeicherte Softwareversion:" & VersionNr & Environment.NewLine, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Case Else
                                MessageBox.Show("This file cannot be loaded, because there are inconsistent program versions." & Environment.NewLine & Environment.NewLine & My.Application.Info.ProductName & " software version: " & Me.Text & Environment.NewLine & "Saved software Version: " & VersionNr & Environment.NewLine, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End Select
                        GoTo Close_and_exit
                End Select
            End If

            Me.Cursor = Cursors.WaitCursor
            ' pStart is held False while txt_KeyPress runs for each changed field. It is set True
            ' again once all fields are loaded.
            pStart = False
            For Each aTextBox As TextBox In TextBoxCollection
                readBuffer = returnedString.ToString()
                ' txt00 and txt01 are never overwritten from a file.
                If aTextBox.Name <> "txt00" And aTextBox.Name <> "txt01" Then
                    ' A key the file lacks keeps the field's value.
                    retval = GetPrivateProfileString("CP", aTextBox.Name, "|" & aTextBox.Text & "|", readBuffer, readBuffer.Length, OFD.FileName)
                    ' The pipes added on save are stripped, so "|42|" becomes "42".
                    readBuffer = readBuffer.Substring(0, retval)
                    readBuffer = readBuffer.Substring(1, readBuffer.Length - 2)
                    ' Only fields whose value differs are assigned, and each one is passed to
                    ' txt_KeyPress with Nothing as the event arguments.
                    If readBuffer <> aTextBox.Text Then
                        aTextBox.Text = readBuffer
                        txt_KeyPress(aTextBox, Nothing)
                    End If
                End If
            Next

            ' lastPath is updated only after a load that passed every check.
            WritePrivateProfileString("MAIN", "lastPath", OFD.FileName, mySettingFile)

            pStart = True
            Me.Cursor = Cursors.Default
            Try
                SerialPort1.DiscardInBuffer()
            Catch ex As Exception
            End Try
            t_Interval.Enabled = True
            ' Exit Sub skips the common cleanup below, since this path has already flushed the
            ' port and restarted the timer.
            Exit Sub
' Every rejected file jumps here. Execution then falls out of the If into the same cleanup used
' when the dialog is cancelled.
Close_and_exit:
        End If

        Try
            SerialPort1.DiscardInBuffer()
        Catch ex As Exception
        End Try

        t_Interval.Enabled = True
    End Sub

    Private Sub EndToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking a field selects its whole text so that typing replaces it. The length of 255 only
    ''' has to cover the longest value.
    ''' </summary>
    Private Sub txtIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIn02.Click, txtIn01.Click, txtIn00.Click, txtIn06.Click, txtIn03.Click, txtIn12.Click, txtIn08.Click, txtIn07.Click, txtIn05.Click, txtIn09.Click, txtIn04.Click, txtIn14.Click, txtIn13.Click, txtIn11.Click, txtIn10.Click, txtIn21.Click, txtIn24.Click, txtIn18.Click, txtIn23.Click, txtIn22.Click, txtIn26.Click, txtIn25.Click, txtIn20.Click, txtIn19.Click, txtIn28.Click, txtIn27.Click, txtIn36.Click, txtIn32.Click, txtIn31.Click, txtIn35.Click, txtIn30.Click, txtIn34.Click, txtIn33.Click, txtIn29.Click, txtIn42.Click, txtIn43.Click, txtIn47.Click, txtIn46.Click, txtIn45.Click, txtIn44.Click, txtIn49.Click, txtIn48.Click, txtOffset.Click
        Dim aTextbox As TextBox
        aTextbox = CType(sender, TextBox)
        aTextbox.SelectionStart = 0
        aTextbox.SelectionLength = 255
    End Sub

    ''' <summary>
    ''' Entering a field by keyboard selects all its text as well. txtOffset is handled only on
    ''' click.
    ''' </summary>
    Private Sub txtIn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIn02.GotFocus, txtIn01.GotFocus, txtIn00.GotFocus, txtIn06.GotFocus, txtIn03.GotFocus, txtIn12.GotFocus, txtIn08.GotFocus, txtIn07.GotFocus, txtIn05.GotFocus, txtIn09.GotFocus, txtIn04.GotFocus, txtIn14.GotFocus, txtIn13.GotFocus, txtIn11.GotFocus, txtIn10.GotFocus, txtIn21.GotFocus, txtIn24.GotFocus, txtIn18.GotFocus, txtIn23.GotFocus, txtIn22.GotFocus, txtIn26.GotFocus, txtIn25.GotFocus, txtIn20.GotFocus, txtIn19.GotFocus, txtIn28.GotFocus, txtIn27.GotFocus, txtIn36.GotFocus, txtIn32.GotFocus, txtIn31.GotFocus, txtIn35.GotFocus, txtIn30.GotFocus, txtIn34.GotFocus, txtIn33.GotFocus, txtIn29.GotFocus, txtIn42.GotFocus, txtIn43.GotFocus, txtIn47.GotFocus, txtIn46.GotFocus, txtIn45.GotFocus, txtIn44.GotFocus, txtIn49.GotFocus, txtIn48.GotFocus
        Dim aTextbox As TextBox
        aTextbox = CType(sender, TextBox)
        aTextbox.SelectionStart = 0
        aTextbox.SelectionLength = 255
    End Sub

End Class
