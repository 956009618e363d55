' Global state and helpers shared across the program: a set of program-state codes, bit
' test/set/clear helpers on Integer values, and Win32 imports for consoles, INI files, shell
' launching, short paths and high-resolution timing. It also holds string converters between raw
' integer values and displayed units. The converters take and return strings and parse with
' System.Convert, so they follow the current culture's decimal separator. GroupTextBoxes and
' ChangeTextLanguage both reach straight into the fMain form's controls, so those controls must
' exist before either runs. ChangeTextLanguage also needs rm assigned first.
Option Explicit On

Imports System.Resources

Module b_main
    ''' <summary>
    ''' Values are given explicitly as 0 through 7, so a state converted to Integer keeps the same
    ''' number even if the members are reordered.
    ''' </summary>
    Public Enum ePSt
        gerade_gestartet = 0
        ProgNameReceived = 1
        VersionReceived = 2
        CPsReceived = 3
        ApplyPressed = 4
        Zeroing = 5
        ServiceTime = 6
        ClearEEprom = 7
    End Enum
 
    'Beispiel:
    'If TEST_BIT(nr, 2) Then 
    Public Function TEST_BIT(ByVal ni As Integer, ByVal bit As Integer) As Boolean
        ' 2 ^ bit yields a Double that is implicitly narrowed to Integer, so bit must be 0 to 30
        ' for the mask to fit. For bit 2 the mask is 4, and ni = 6 (binary 110) gives (6 And 4) =
        ' 4, so the result is True.
        Dim bitvalue As Integer = 2 ^ bit
        If (ni And bitvalue) = bitvalue Then TEST_BIT = True Else TEST_BIT = False
    End Function
    ''' <summary>
    ''' ni is ByRef, so the caller's variable is changed in place. Setting a bit that is already set
    ''' changes nothing: ni = 1 with bit 2 becomes 5, and ni = 5 stays 5.
    ''' </summary>
    Public Sub SET_BIT(ByRef ni As Integer, ByVal bit As Integer)
        Dim bitvalue As Integer = 2 ^ bit
        ni = ni Or bitvalue
    End Sub
    ''' <summary>
    ''' Not bitvalue inverts the mask, so the And keeps every other bit. For ni = 16389 and bit 14,
    ''' the mask 16384 is removed, leaving 5. Clearing a bit that is not set leaves ni unchanged.
    ''' The same 0 to 30 range for bit applies.
    ''' </summary>
    Public Sub CLEAR_BIT(ByRef ni As Integer, ByVal bit As Integer)
        Dim bitvalue As Integer = 2 ^ bit
        ni = ni And Not bitvalue
    End Sub

    ' Beispiele:
    ' SET_BIT (nr, 2)
    ' CLEAR_BIT (nr, 4)

    Public DIRTYCOLOR As Color = Color.Red

    Public ID_1 As Byte = 128 '&H80
    Public ID_2 As Byte = 129 '&H81

    Public pStart As Boolean = False
    Public bDebug As Boolean = False

    Public mRed As Long = 0
    Public mRed1 As Long = 0

    Public myComport As String = ""

    Public myDebugFile As String = ""
    Public myUserIDFile As String = ""
    Public myEEPromFile As String = ""
    Public mySettingFile As String = ""

    Public dVolumeFactor As Double = 1 ' Default

    Public slanguage As String = ""

    ''' <summary>
    ''' Every caption lookup in ChangeTextLanguage goes through rm, so it must be assigned before
    ''' that call.
    ''' </summary>
    Public rm As ResourceManager
    Public rmPictures As ResourceManager

    Public StreamDebug As IO.StreamWriter

    Public dStart As Date

    Declare Function AllocConsole Lib "kernel32" () As Boolean
    Declare Function FreeConsole Lib "kernel32" () As Boolean
    ''' <summary>
    ''' The A alias selects the ANSI entry point. lpReturnedString is a plain ByVal String, so the
    ''' caller must pass a string already padded to nSize characters to serve as the buffer. The
    ''' return value is the number of characters copied, and the useful text is that many leading
    ''' characters of the buffer.
    ''' </summary>
    Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As System.Int32, ByVal lpFileName As String) As Int32
    ''' <summary>
    ''' Returns nonzero when the key was written and zero on failure.
    ''' </summary>
    Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32
    ''' <summary>
    ''' A return value greater than 32 means the launch succeeded; 32 or less is an error code.
    ''' </summary>
    Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' Same buffer pattern as GetPrivateProfileString: lpszShortPath must be preallocated to
    ''' cchBuffer characters. The return value is the length written, the required size if the
    ''' buffer was too small, or zero on failure.
    ''' </summary>
    Declare Function GetShortPathName Lib "kernel32" Alias "GetShortPathNameA" (ByVal lpszLongPath As String, ByVal lpszShortPath As String, ByVal cchBuffer As Integer) As Integer

    ''' <summary>
    ''' Filled by GroupTextBoxes, where index n holds txtNN, so a list position maps directly to a
    ''' two-digit text box number.
    ''' </summary>
    Public TextBoxCollection As ArrayList

  Public startTime As Long = 0
    Public endTime As Long = 0
    Public timeSpeed As Double = 0
    Public timerFreq As Long = 0
    ''' <summary>
    ''' Long in VB.NET is 64-bit, matching the counter value these calls write through ByRef.
    ''' Elapsed seconds are a tick difference divided by the frequency; for example, 2,500,000 ticks
    ''' at 10,000,000 per second is 0.25 s.
    ''' </summary>
    Public Declare Function QueryPerformanceCounter Lib "kernel32" (ByRef pcTickCount As Long) As Integer
    Public Declare Function QueryPerformanceFrequency Lib "kernel32" (ByRef pcFrequency As Long) As Integer

    Public nActProgState As Integer

    ''' <summary>
    ''' The volume-flow converters handle only the exact strings "l/s" and "m³/h"; any other value
    ''' reaches Stop. The ³ is a superscript character, so a plain 3 would not match.
    ''' </summary>
    Public VolFlowUnit As String = "l/s"

    ''' <summary>
    ''' Returns l/s values unchanged. For m³/h it multiplies by 3.6, since 1 l/s is 3.6 m³/h, then
    ''' rounds to a whole number with Convert.ToInt32, which rounds halves to even. For example, "3"
    ''' becomes 10.8 and returns "11".
    ''' </summary>
    Public Function convertToVolFlow(ByVal v As String) As String
        Select Case VolFlowUnit
            Case "l/s" : Return v
            Case "m³/h" : Dim I As Double = System.Convert.ToDouble(v)
                I *= 3.6
                Return System.Convert.ToInt32(I).ToString()
            ' Stop breaks into the debugger; if execution continues, control leaves the Select and
            ' the function returns "?".
            Case Else : Stop
        End Select
        Return "?"
    End Function
    ''' <summary>
    ''' Inverse of convertToVolFlow: divides by 3.6 and rounds, so values entered in m³/h can shift.
    ''' Entering 37 m³/h gives 10 l/s (10.28 rounded), which displays back as 36.
    ''' </summary>
    Public Function convertFromVolFlow(ByVal v As String) As String
        Select Case VolFlowUnit
            Case "l/s" : Return v
            Case "m³/h" : Dim I As Double = System.Convert.ToDouble(v)
                I /= 3.6
                Return System.Convert.ToInt32(I).ToString()
            Case Else : Stop
        End Select
        Return "?"
    End Function
    ''' <summary>
    ''' Bit 14 acts as a sign flag: when it is set, it is cleared and the remaining magnitude is
    ''' negated. For example, "16389" (16384 + 5) returns "-5". Without bit 14 the value comes back
    ''' as is, so "5" returns "5". The input must parse as an Integer.
    ''' </summary>
    Public Function convertToPressure(ByVal v As String) As String
        Dim I As Integer = System.Convert.ToInt32(v)
        If b_main.TEST_BIT(I, 14) Then
            b_main.CLEAR_BIT(I, 14)

            I *= -1
            Return I.ToString()
        End If
        Return I.ToString()
    End Function
    ''' <summary>
    ''' Applies exactly the same decoding as convertToPressure, so any value with bit 14 set comes
    ''' out negative here as well.
    ''' </summary>
    Public Function convertFromPressure(ByVal v As String) As String
        Dim I As Integer = System.Convert.ToInt32(v)
        If b_main.TEST_BIT(I, 14) Then
            b_main.CLEAR_BIT(I, 14)

            I *= -1
            Return I.ToString()
        End If
        Return I.ToString()
    End Function
    ''' <summary>
    ''' The raw value is in hundredths: "1234" returns "12.34", and "5" returns "0.05". The "0.00"
    ''' format always shows two decimals.
    ''' </summary>
    Public Function convertToVelocity(ByVal v As String) As String
        Dim I As Double = System.Convert.ToDouble(v) / 100.0
        Return I.ToString("0.00")
    End Function
    ''' <summary>
    ''' Reverse of convertToVelocity: "12.34" returns "1234". Rounding to the nearest integer drops
    ''' digits beyond hundredths and absorbs tiny floating-point error in the product.
    ''' </summary>
    Public Function convertFromVelocity(ByVal v As String) As String
        Dim I As Double = System.Convert.ToDouble(v) * 100.0
        Return System.Convert.ToInt32(I).ToString()
    End Function
    ''' <summary>
    ''' Uses the same hundredths scaling as the velocity pair: "330" returns "3.30".
    ''' </summary>
    Public Function convertToVolt(ByVal v As String) As String
        Dim I As Double = System.Convert.ToDouble(v) / 100.0
        Return I.ToString("0.00")
    End Function
    ''' <summary>
    ''' Reverse scaling: "3.3" returns "330", with the result rounded to the nearest integer.
    ''' </summary>
    Public Function convertFromVolt(ByVal v As String) As String
        Dim I As Double = System.Convert.ToDouble(v) * 100.0
        Return System.Convert.ToInt32(I).ToString()
    End Function
    ''' <summary>
    ''' The raw value is in tenths: "57" returns "5.7". The "0.0" format shows exactly one decimal.
    ''' </summary>
    Public Function convertToCValue(ByVal v As String) As String
        Dim I As Double = System.Convert.ToDouble(v) / 10.0
        Return I.ToString("0.0")
    End Function
    ''' <summary>
    ''' Reverse scaling: "5.7" returns "57", and any further decimals are rounded away.
    ''' </summary>
    Public Function convertFromCValue(ByVal v As String) As String
        Dim I As Double = System.Convert.ToDouble(v) * 10.0
        Return System.Convert.ToInt32(I).ToString()
    End Function

    ''' <summary>
    ''' Builds a fresh list on every call, discarding any previous one, in the fixed order txt00 to
    ''' txt65 (66 boxes), so TextBoxCollection(n) is txtNN. Adding, removing or renaming one of
    ''' these text boxes on fMain means updating this sequence to keep the indexes aligned.
    ''' </summary>
    Public Sub GroupTextBoxes()
        TextBoxCollection = New ArrayList
        TextBoxCollection.Add(fMain.txt00)
        TextBoxCollection.Add(fMain.txt01)
        TextBoxCollection.Add(fMain.txt02)
        TextBoxCollection.Add(fMain.txt03)
        TextBoxCollection.Add(fMain.txt04)
        TextBoxCollection.Add(fMain.txt05)
        TextBoxCollection.Add(fMain.txt06)
        TextBoxCollection.Add(fMain.txt07)
        TextBoxCollection.Add(fMain.txt08)
        TextBoxCollection.Add(fMain.txt09)
        TextBoxCollection.Add(fMain.txt10)
        TextBoxCollection.Add(fMain.txt11)
        TextBoxCollection.Add(fMain.txt12)
        TextBoxCollection.Add(fMain.txt13)
        TextBoxCollection.Add(fMain.txt14)
        TextBoxCollection.Add(fMain.txt15)
        TextBoxCollection.Add(fMain.txt16)
        TextBoxCollection.Add(fMain.txt17)
        TextBoxCollection.Add(fMain.txt18)
        TextBoxCollection.Add(fMain.txt19)
        TextBoxCollection.Add(fMain.txt20)
        TextBoxCollection.Add(fMain.txt21)
        TextBoxCollection.Add(fMain.txt22)
        TextBoxCollection.Add(fMain.txt23)
        TextBoxCollection.Add(fMain.txt24)
        TextBoxCollection.Add(fMain.txt25)
        TextBoxCollection.Add(fMain.txt26)
        TextBoxCollection.Add(fMain.txt27)
        TextBoxCollection.Add(fMain.txt28)
        TextBoxCollection.Add(fMain.txt29)
        TextBoxCollection.Add(fMain.txt30)
        TextBoxCollection.Add(fMain.txt31)
        TextBoxCollection.Add(fMain.txt32)
        TextBoxCollection.Add(fMain.txt33)
        TextBoxCollection.Add(fMain.txt34)
        TextBoxCollection.Add(fMain.txt35)
        TextBoxCollection.Add(fMain.txt36)
        TextBoxCollection.Add(fMain.txt37)
        TextBoxCollection.Add(fMain.txt38)
        TextBoxCollection.Add(fMain.txt39)
        TextBoxCollection.Add(fMain.txt40)
        TextBoxCollection.Add(fMain.txt41)
        TextBoxCollection.Add(fMain.txt42)
        TextBoxCollection.Add(fMain.txt43)
        TextBoxCollection.Add(fMain.txt44)
        TextBoxCollection.Add(fMain.txt45)
        TextBoxCollection.Add(fMain.txt46)
        TextBoxCollection.Add(fMain.txt47)
        TextBoxCollection.Add(fMain.txt48)
        TextBoxCollection.Add(fMain.txt49)
        TextBoxCollection.Add(fMain.txt50)
        TextBoxCollection.Add(fMain.txt51)
        TextBoxCollection.Add(fMain.txt52)
        TextBoxCollection.Add(fMain.txt53)
        TextBoxCollection.Add(fMain.txt54)
        TextBoxCollection.Add(fMain.txt55)
        TextBoxCollection.Add(fMain.txt56)
        TextBoxCollection.Add(fMain.txt57)
        TextBoxCollection.Add(fMain.txt58)
        TextBoxCollection.Add(fMain.txt59)
        TextBoxCollection.Add(fMain.txt60)
        TextBoxCollection.Add(fMain.txt61)
        TextBoxCollection.Add(fMain.txt62)
        TextBoxCollection.Add(fMain.txt63)
        TextBoxCollection.Add(fMain.txt64)
        TextBoxCollection.Add(fMain.txt65)
    End Sub

    ''' <summary>
    ''' Sets each listed fMain caption from rm using the key "&lt;ControlName&gt;.Text", so
    ''' assigning a different resource set to rm and calling this again relabels the form. A key
    ''' missing from rm makes GetString return Nothing, which leaves that caption empty. Controls
    ''' not listed here keep their current text.
    ''' </summary>
    Public Sub ChangeTextLanguage()
        fMain.Label37.Text = rm.GetString("Label37.Text")

        fMain.lblMC00.Text = rm.GetString("lblMC00.Text")
        fMain.lblMC01.Text = rm.GetString("lblMC01.Text")
        fMain.lblMC02.Text = rm.GetString("lblMC02.Text")
        fMain.FileToolStripMenuItem.Text = rm.GetString("FileToolStripMenuItem.Text")
        fMain.SaveParametersToolStripMenuItem.Text = rm.GetString("SaveParametersToolStripMenuItem.Text")
        fMain.LoadParametersToolStripMenuItem.Text = rm.GetString("LoadParametersToolStripMenuItem.Text")
        fMain.EndToolStripMenuItem.Text = rm.GetString("EndToolStripMenuItem.Text")
        fMain.OptionsToolStripMenuItem.Text = rm.GetString("OptionsToolStripMenuItem.Text")
        fMain.TSMILanguageDE.Text = rm.GetString("TSMILanguageDE.Text")
        fMain.TSMILanguageEN.Text = rm.GetString("TSMILanguageEN.Text")
        fMain.TSMIVolumeFlowUnitls.Text = rm.GetString("TSMIVolumeFlowUnitls.Text")
        fMain.TSMIVolumeFlowUnitmh.Text = rm.GetString("TSMIVolumeFlowUnitmh.Text")
        fMain.ChangeComportToolStripMenuItem.Text = rm.GetString("ChangeComportToolStripMenuItem.Text")
        fMain.cmdAZ.Text = rm.GetString("cmdAZ.Text")

        fMain.cmdServiceTimeReset.Text = rm.GetString("cmdServiceTimeReset.Text")
        fMain.cmdCancel.Text = rm.GetString("cmdCancel.Text")
        fMain.cmdApply.Text = rm.GetString("cmdApply.Text")
        fMain.cmdDummy.Text = rm.GetString("cmdDummy.Text")
        fMain.GroupBox1.Text = rm.GetString("GroupBox1.Text")
        fMain.GroupBox2.Text = rm.GetString("GroupBox2.Text")
        fMain.GroupBox3.Text = rm.GetString("GroupBox3.Text")

        fMain.TabPageMain.Text = rm.GetString("TabPageMain.Text")
        fMain.TabPageACV.Text = rm.GetString("TabPageACV.Text")
        fMain.TabPageAI.Text = rm.GetString("TabPageAI.Text")
        fMain.TabPageAlarm.Text = rm.GetString("TabPageAlarm.Text")
        fMain.TabPageDiag.Text = rm.GetString("TabPageDiag.Text")
        fMain.TabPageSchema.Text = rm.GetString("TabPageSchema.Text")

        fMain.lblMC03.Text = rm.GetString("lblMC03.Text")
        fMain.lblMC04.Text = rm.GetString("lblMC04.Text")
        fMain.lblMC05.Text = rm.GetString("lblMC05.Text")
        fMain.lblMC06.Text = rm.GetString("lblMC06.Text")
        fMain.lblMC07.Text = rm.GetString("lblMC07.Text")
        fMain.lblMC08.Text = rm.GetString("lblMC08.Text")
        fMain.lblMC09.Text = rm.GetString("lblMC09.Text")
        fMain.lblMC10.Text = rm.GetString("lblMC10.Text")
        fMain.lblMC11.Text = rm.GetString("lblMC11.Text")
        fMain.lblMC12.Text = rm.GetString("lblMC12.Text")
        fMain.lblMC13.Text = rm.GetString("lblMC13.Text")

        fMain.Label72.Text = rm.GetString("Label72.Text")
        fMain.opt06.Text = rm.GetString("opt06.Text")
        fMain.opt07.Text = rm.GetString("opt07.Text")

        fMain.lblMC14.Text = rm.GetString("lblMC14.Text")
        fMain.lblMC15.Text = rm.GetString("lblMC15.Text")
        fMain.Label8.Text = rm.GetString("Label8.Text")
        fMain.Label7.Text = rm.GetString("Label7.Text")
        fMain.Label3.Text = rm.GetString("Label3.Text")
        fMain.GroupBox14.Text = rm.GetString("GroupBox14.Text")
        fMain.GroupBox15.Text = rm.GetString("GroupBox15.Text")
        fMain.Label19.Text = rm.GetString("Label19.Text")
        fMain.Label1.Text = rm.GetString("Label1.Text")
        fMain.Label39.Text = rm.GetString("Label39.Text")
        fMain.Label4.Text = rm.GetString("Label4.Text")
        fMain.Label45.Text = rm.GetString("Label45.Text")
        fMain.Label46.Text = rm.GetString("Label46.Text")
        fMain.Label53.Text = rm.GetString("Label53.Text")
        fMain.Label56.Text = rm.GetString("Label56.Text")

        ' SetPicsAndLabels runs partway through the updates. Captions assigned below are written
        ' after it returns, so they take precedence over anything it sets on the same controls.
        fMain.SetPicsAndLabels()

        fMain.Label12.Text = rm.GetString("Label12.Text")
        fMain.Label18.Text = rm.GetString("Label18.Text")
        fMain.Label71.Text = rm.GetString("Label71.Text")
        fMain.Label73.Text = rm.GetString("Label73.Text")
        fMain.Label75.Text = rm.GetString("Label75.Text")
        fMain.GroupBox6.Text = rm.GetString("GroupBox6.Text")
        fMain.Label20.Text = rm.GetString("Label20.Text")
        fMain.Label22.Text = rm.GetString("Label22.Text")
        fMain.chk05.Text = rm.GetString("chk05.Text")
        fMain.chk09.Text = rm.GetString("chk09.Text")
        fMain.GroupBox8.Text = rm.GetString("GroupBox8.Text")
        fMain.Label24.Text = rm.GetString("Label24.Text")
        fMain.Label25.Text = rm.GetString("Label25.Text")
        fMain.chk06.Text = rm.GetString("chk06.Text")
        fMain.chk10.Text = rm.GetString("chk10.Text")
        fMain.GroupBox7.Text = rm.GetString("GroupBox7.Text")
        fMain.Label28.Text = rm.GetString("Label28.Text")
        fMain.Label29.Text = rm.GetString("Label29.Text")
        fMain.chk07.Text = rm.GetString("chk07.Text")
        fMain.chk11.Text = rm.GetString("chk11.Text")
        fMain.GroupBox9.Text = rm.GetString("GroupBox9.Text")
        fMain.Label34.Text = rm.GetString("Label34.Text")
        fMain.Label32.Text = rm.GetString("Label32.Text")
        fMain.chk08.Text = rm.GetString("chk08.Text")
        fMain.chk12.Text = rm.GetString("chk12.Text")
        fMain.gbTFM.Text = rm.GetString("gbTFM.Text")
        fMain.chk01.Text = rm.GetString("chk01.Text")
        fMain.opt08.Text = rm.GetString("opt08.Text")
        fMain.opt09.Text = rm.GetString("opt09.Text")
        fMain.Label15.Text = rm.GetString("Label15.Text")
        fMain.chk02.Text = rm.GetString("chk02.Text")
        fMain.chk03.Text = rm.GetString("chk03.Text")
        fMain.opt10.Text = rm.GetString("opt10.Text")
        fMain.opt11.Text = rm.GetString("opt11.Text")
        fMain.Label17.Text = rm.GetString("Label17.Text")
        fMain.chk04.Text = rm.GetString("chk04.Text")
        fMain.opt12.Text = rm.GetString("opt12.Text")
        fMain.opt13.Text = rm.GetString("opt13.Text")
        fMain.opt14.Text = rm.GetString("opt14.Text")
        fMain.opt15.Text = rm.GetString("opt15.Text")
        fMain.GroupBox4.Text = rm.GetString("GroupBox4.Text")
        fMain.Label36.Text = rm.GetString("Label36.Text")
        fMain.Label38.Text = rm.GetString("Label38.Text")
        fMain.Label40.Text = rm.GetString("Label40.Text")
        fMain.GroupBox5.Text = rm.GetString("GroupBox5.Text")
        fMain.Label42.Text = rm.GetString("Label42.Text")
        fMain.Label43.Text = rm.GetString("Label43.Text")
        fMain.Label44.Text = rm.GetString("Label44.Text")
        fMain.Label48.Text = rm.GetString("Label48.Text")
        fMain.Label49.Text = rm.GetString("Label49.Text")
        fMain.GroupBox12.Text = rm.GetString("GroupBox12.Text")
        fMain.Label54.Text = rm.GetString("Label54.Text")
        fMain.Label55.Text = rm.GetString("Label55.Text")
        fMain.GroupBox10.Text = rm.GetString("GroupBox10.Text")
        fMain.Label57.Text = rm.GetString("Label57.Text")
        fMain.Label59.Text = rm.GetString("Label59.Text")
        fMain.Label61.Text = rm.GetString("Label61.Text")
        fMain.Label62.Text = rm.GetString("Label62.Text")
        fMain.Label9.Text = rm.GetString("Label9.Text")
        fMain.Label41.Text = rm.GetString("Label41.Text")
        fMain.GroupBox11.Text = rm.GetString("GroupBox11.Text")
        fMain.Label65.Text = rm.GetString("Label65.Text")
        fMain.Label67.Text = rm.GetString("Label67.Text")
        fMain.chk13.Text = rm.GetString("chk13.Text")
        fMain.Label66.Text = rm.GetString("Label66.Text")
        fMain.Label68.Text = rm.GetString("Label68.Text")
        fMain.GroupBox13.Text = rm.GetString("GroupBox13.Text")
        fMain.Label69.Text = rm.GetString("Label69.Text")
        fMain.Label70.Text = rm.GetString("Label70.Text")
        fMain.lblActive.Text = rm.GetString("lblActive.Text")
        fMain.lblNotActive.Text = rm.GetString("lblNotActive.Text")
        fMain.lblMV1.Text = rm.GetString("lblMV1.Text")
        fMain.lblMV2.Text = rm.GetString("lblMV2.Text")
        fMain.lblDoorOpen.Text = rm.GetString("lblDoorOpen.Text")
        fMain.lblDoorClosed.Text = rm.GetString("lblDoorClosed.Text")
        fMain.Label77.Text = rm.GetString("Label77.Text")
        fMain.Label76.Text = rm.GetString("Label76.Text")
        fMain.Label81.Text = rm.GetString("Label81.Text")
        fMain.Label79.Text = rm.GetString("Label79.Text")
        fMain.Label78.Text = rm.GetString("Label78.Text")
        fMain.Label80.Text = rm.GetString("Label80.Text")
        fMain.Label82.Text = rm.GetString("Label82.Text")
        fMain.Label83.Text = rm.GetString("Label83.Text")


    End Sub

End Module
