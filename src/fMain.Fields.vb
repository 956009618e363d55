' Keeps the user's input fields and the register text boxes in step, in both directions, with
' pStart choosing the direction. While pStart is True, an edit in a txtIn field is range-checked
' first. A failing field turns red, its bit is set in mRed or mRed1, and cmdDummy is shown. The
' value is then written, converted, into its register box(es), and each write is followed by a
' direct txt_KeyPress call. While pStart is False, a change in a register box is shown back in its
' field, option buttons or check boxes through the convertTo functions, JoinRegisters and
' ShowRegister. Each handler ignores the other's writes because txt_TextChanged exits while pStart
' is True, and txtIn_TextChanged only resets the colour while it is False.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.OleDb
Partial Public Class fMain
    Inherits System.Windows.Forms.Form

#Region "Textbox part (input)"

    ''' <summary>
    ''' One handler for every input field, where the sender's name picks the rule. The first pass
    ''' validates and marks the field. The second pass copies the value to its registers. Both
    ''' passes run only while pStart is True, and tmpVal carries the parsed number from the first
    ''' pass to the second.
    ''' </summary>
    Private Sub txtIn_TextChanged(sender As Object, e As EventArgs) Handles _
        txtIn00.TextChanged, _
        txtIn01.TextChanged, _
        txtIn02.TextChanged, _
        txtIn04.TextChanged, _
        txtIn03.TextChanged, _
        txtIn05.TextChanged, _
        txtIn07.TextChanged, _
        txtIn06.TextChanged, _
        txtIn08.TextChanged, _
        txtIn10.TextChanged, _
        txtIn09.TextChanged, _
        txtIn11.TextChanged, _
        txtIn13.TextChanged, _
        txtIn12.TextChanged, _
        txtIn14.TextChanged, _
        txtIn18.TextChanged, _
        txtIn20.TextChanged, _
        txtIn19.TextChanged, _
        txtIn22.TextChanged, _
        txtIn21.TextChanged, _
        txtIn23.TextChanged, _
        txtIn24.TextChanged, _
        txtIn25.TextChanged, _
        txtIn26.TextChanged, _
        txtIn27.TextChanged, _
        txtIn28.TextChanged, _
        txtIn29.TextChanged, _
        txtIn30.TextChanged, _
        txtIn31.TextChanged, _
        txtIn32.TextChanged, _
        txtIn33.TextChanged, _
        txtIn34.TextChanged, _
        txtIn35.TextChanged, _
        txtIn36.TextChanged, _
        txtIn44.TextChanged, _
        txtIn45.TextChanged, _
        txtIn46.TextChanged, _
        txtIn47.TextChanged, _
        txtIn48.TextChanged, _
        txtIn49.TextChanged, _
        txtIn42.TextChanged, _
        txtIn43.TextChanged

        Dim tmpVal As Double
        Dim TB As TextBox
        Dim x As Integer
        TB = DirectCast(sender, TextBox)

        ' The colour is reset before any check, because later range tests compare against this
        ' default to learn whether parsing succeeded. These two lines also run while pStart is
        ' False, so a field refreshed from a register loses its red mark and cmdDummy is hidden,
        ' while the mRed bits stay as they were.
        TB.BackColor = TextBox1.BackColor
        cmdDummy.Visible = False
        If pStart Then
            'make just a simply check if values are in range
            Select Case TB.Name
                ' Name parts may hold at most 16 characters, because the second pass spreads each
                ' one over eight two-character registers; longer text is marked red here and cut
                ' to 16 there.
                Case "txtIn00", "txtIn01", "txtIn02"
                    Dim tmpStr As String = TB.Text
                    If tmpStr.Length > 16 Then
                        TB.BackColor = Color.Red
                    End If
                    ' The status strip shows the three name parts joined by " / ", refreshed
                    ' whenever any one of them changes.
                    tsslbl3.Text = txtIn00.Text & " / " & txtIn01.Text & " / " & txtIn02.Text
                Case "txtIn03", "txtIn06", "txtIn09", "txtIn12", "txtIn18", "txtIn21"
                    Try
                        tmpVal = Convert.ToDouble(TB.Text)
                    Catch ex As Exception
                        TB.BackColor = Color.Red
                    End Try

                    ' The volume-flow limit follows the unit in VolFlowUnit: 0 to 30000 for "l/s"
                    ' and 0 to 100000 for "m³/h", both ends inclusive. VB's And evaluates both
                    ' sides, but the colour test keeps a failed parse from also being
                    ' range-checked.
                    Select Case VolFlowUnit
                        Case "l/s"
                            If TB.BackColor = TextBox1.BackColor And (tmpVal < 0 Or tmpVal > 30000) Then
                                TB.BackColor = Color.Red
                            End If
                        Case "m³/h"
                            If TB.BackColor = TextBox1.BackColor And (tmpVal < 0 Or tmpVal > 100000) Then
                                TB.BackColor = Color.Red
                            End If
                        Case Else
                            ' Any other unit text halts here in the debugger, so a new unit needs
                            ' its own Case in this Select.
                            Stop
                    End Select
                Case "txtIn04", "txtIn07", "txtIn10", "txtIn13", "txtIn19", "txtIn22"
                    Try
                        tmpVal = Convert.ToDouble(TB.Text)
                    Catch ex As Exception
                        TB.BackColor = Color.Red
                    End Try

                    ' Pressure is the only quantity allowed to be negative: -10000 to 10000
                    ' inclusive.
                    If TB.BackColor = TextBox1.BackColor And (tmpVal < -10000 Or tmpVal > 10000) Then
                        TB.BackColor = Color.Red
                    End If
                Case "txtIn05", "txtIn08", "txtIn11", "txtIn14", "txtIn20", "txtIn23"
                    Try
                        tmpVal = Convert.ToDouble(TB.Text)
                    Catch ex As Exception
                        TB.BackColor = Color.Red
                    End Try

                    ' Velocity is accepted from 0 to 30 inclusive.
                    If TB.BackColor = TextBox1.BackColor And (tmpVal < 0 Or tmpVal > 30) Then
                        TB.BackColor = Color.Red
                    End If
                Case "txtIn24", "txtIn25" 'Voltage
                    Try
                        tmpVal = Convert.ToDouble(TB.Text)
                    Catch ex As Exception
                        TB.BackColor = Color.Red
                    End Try

                    ' Voltage is accepted from 0 to 10 inclusive.
                    If TB.BackColor = TextBox1.BackColor And (tmpVal < 0 Or tmpVal > 10) Then
                        TB.BackColor = Color.Red
                    End If
                Case "txtIn26" 'Cvalue
                    Try
                        tmpVal = Convert.ToDouble(TB.Text)
                    Catch ex As Exception
                        TB.BackColor = Color.Red
                    End Try

                    ' txtIn26 is accepted from 0 to 1000 inclusive.
                    If TB.BackColor = TextBox1.BackColor And (tmpVal < 0 Or tmpVal > 1000) Then
                        TB.BackColor = Color.Red
                    End If
                Case "txtIn28", "txtIn29", "txtIn30", "txtIn31", "txtIn32", "txtIn42" 'times
                    Try
                        tmpVal = Convert.ToDouble(TB.Text)
                    Catch ex As Exception
                        TB.BackColor = Color.Red
                    End Try

                    ' Times are accepted from 0 to 3600 inclusive.
                    If TB.BackColor = TextBox1.BackColor And (tmpVal < 0 Or tmpVal > 3600) Then
                        TB.BackColor = Color.Red
                    End If
                Case "txtIn27", "txtIn33", "txtIn34", "txtIn35", "txtIn36"
                    Try
                        tmpVal = Convert.ToDouble(TB.Text)
                    Catch ex As Exception
                        TB.BackColor = Color.Red
                    End Try

                    ' Same 0 to 3600 range as the times above, but exactly 1 and exactly 2 are
                    ' refused. The equality is on the parsed Double, so 0, 1.5 and 3 pass.
                    If TB.BackColor = TextBox1.BackColor And _
                        (tmpVal < 0 Or tmpVal > 3600 Or tmpVal = 1 Or tmpVal = 2) Then
                        TB.BackColor = Color.Red
                    End If
                Case "txtIn44", "txtIn45", "txtIn46", "txtIn47", "txtIn48", "txtIn49" 'user defined
                    Try
                        tmpVal = Convert.ToDouble(TB.Text)
                    Catch ex As Exception
                        TB.BackColor = Color.Red
                    End Try

                    ' User-defined values are accepted from -1000 to 1000 inclusive.
                    If TB.BackColor = TextBox1.BackColor And _
                        (tmpVal < -1000 Or tmpVal > 1000) Then
                        TB.BackColor = Color.Red
                    End If
            End Select

            ' The two characters after "txtIn" give the field number; for example, "txtIn27" gives
            ' 27. Every handled field's name must keep this form, or Substring or ToInt32 throws.
            x = Convert.ToInt32(TB.Name.Substring(5, 2))
            If TB.BackColor = Color.Red Then
                If x < 64 Then
                    ' Each field owns one bit. A red txtIn27, for example, ORs 2^27 = 134217728
                    ' into mRed. Numbers from 64 up would use mRed1; the handled names stop at 49.
                    mRed = mRed Or CLng(2 ^ x)
                Else
                    mRed1 = mRed1 Or CLng(2 ^ x)
                End If
            Else
                If x < 64 Then
                    ' Only this field's bit is cleared, so marks left by other fields stay until
                    ' those fields are edited into range. txtIn43 is never turned red by this
                    ' method, so its bit is always cleared.
                    mRed = mRed And (Not CLng(2 ^ x))
                Else
                    mRed1 = mRed1 And (Not CLng(2 ^ x))
                End If
            End If

            ' cmdDummy stays visible while any field in either mask is marked, and every edit
            ' beeps in that state, not only the edit that failed.
            If mRed > 0 Or mRed1 > 0 Then
                cmdDummy.Visible = True
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Else
                cmdDummy.Visible = False
            End If
        End If


        ' Second pass: the value reaches its register even when the field is red. Each register
        ' write is followed by txt_KeyPress(box, Nothing), so that handler is reached with no key
        ' event arguments.
        If pStart Then
            Select Case TB.Name
                Case "txtIn00"
                    Dim tmpStr As String = TB.Text
                    Dim l As Integer = tmpStr.Length
                    ' The text is fixed at exactly 16 characters so the eight Substring(…, 2)
                    ' calls never run past the end. For example, "ABC" becomes "ABC" plus 13
                    ' spaces, which gives "AB", "C " and six pairs of spaces.
                    If l > 16 Then
                        tmpStr = tmpStr.Substring(0, 16)
                    End If
                    If l < 16 Then
                        tmpStr = tmpStr.PadRight(16)
                    End If

                    txt02.Text = tmpStr.Substring(0, 2)
                    txt03.Text = tmpStr.Substring(2, 2)
                    txt04.Text = tmpStr.Substring(4, 2)
                    txt05.Text = tmpStr.Substring(6, 2)
                    txt06.Text = tmpStr.Substring(8, 2)
                    txt07.Text = tmpStr.Substring(10, 2)
                    txt08.Text = tmpStr.Substring(12, 2)
                    txt09.Text = tmpStr.Substring(14, 2)

                    ' Setting the register's Text above raised txt_TextChanged, which exits while
                    ' pStart is True, so only this direct call acts on each register.
                    txt_KeyPress(txt02, Nothing)
                    txt_KeyPress(txt03, Nothing)
                    txt_KeyPress(txt04, Nothing)
                    txt_KeyPress(txt05, Nothing)
                    txt_KeyPress(txt06, Nothing)
                    txt_KeyPress(txt07, Nothing)
                    txt_KeyPress(txt08, Nothing)
                    txt_KeyPress(txt09, Nothing)

                ' Same split as txtIn00, into txt10 to txt17.
                Case "txtIn01"
                    Dim tmpStr As String = TB.Text
                    Dim l As Integer = tmpStr.Length
                    If l > 16 Then
                        tmpStr = tmpStr.Substring(0, 16)
                    End If
                    If l < 16 Then
                        tmpStr = tmpStr.PadRight(16)
                    End If

                    txt10.Text = tmpStr.Substring(0, 2)
                    txt11.Text = tmpStr.Substring(2, 2)
                    txt12.Text = tmpStr.Substring(4, 2)
                    txt13.Text = tmpStr.Substring(6, 2)
                    txt14.Text = tmpStr.Substring(8, 2)
                    txt15.Text = tmpStr.Substring(10, 2)
                    txt16.Text = tmpStr.Substring(12, 2)
                    txt17.Text = tmpStr.Substring(14, 2)

                    txt_KeyPress(txt10, Nothing)
                    txt_KeyPress(txt11, Nothing)
                    txt_KeyPress(txt12, Nothing)
                    txt_KeyPress(txt13, Nothing)
                    txt_KeyPress(txt14, Nothing)
                    txt_KeyPress(txt15, Nothing)
                    txt_KeyPress(txt16, Nothing)
                    txt_KeyPress(txt17, Nothing)
                ' Same split as txtIn00, into txt18 to txt25.
                Case "txtIn02"
                    Dim tmpStr As String = TB.Text
                    Dim l As Integer = tmpStr.Length
                    If l > 16 Then
                        tmpStr = tmpStr.Substring(0, 16)
                    End If
                    If l < 16 Then
                        tmpStr = tmpStr.PadRight(16)
                    End If

                    txt18.Text = tmpStr.Substring(0, 2)
                    txt19.Text = tmpStr.Substring(2, 2)
                    txt20.Text = tmpStr.Substring(4, 2)
                    txt21.Text = tmpStr.Substring(6, 2)
                    txt22.Text = tmpStr.Substring(8, 2)
                    txt23.Text = tmpStr.Substring(10, 2)
                    txt24.Text = tmpStr.Substring(12, 2)
                    txt25.Text = tmpStr.Substring(14, 2)

                    txt_KeyPress(txt18, Nothing)
                    txt_KeyPress(txt19, Nothing)
                    txt_KeyPress(txt20, Nothing)
                    txt_KeyPress(txt21, Nothing)
                    txt_KeyPress(txt22, Nothing)
                    txt_KeyPress(txt23, Nothing)
                    txt_KeyPress(txt24, Nothing)
                    txt_KeyPress(txt25, Nothing)
                Case "txtIn03", "txtIn06", "txtIn09", "txtIn12", "txtIn18", "txtIn21"
                    Select Case TB.Name
                        Case "txtIn03"
                            ' tmpVal.ToString formats with the current culture before
                            ' convertFromVolFlow turns it into register form. The pairs 03→27,
                            ' 06→30, 09→33, 12→36, 18→41 and 21→44 must match the reverse cases in
                            ' txt_TextChanged.
                            txt27.Text = convertFromVolFlow(tmpVal.ToString)
                            txt_KeyPress(txt27, Nothing)
                        Case "txtIn06"
                            txt30.Text = convertFromVolFlow(tmpVal.ToString)
                            txt_KeyPress(txt30, Nothing)
                        Case "txtIn09"
                            txt33.Text = convertFromVolFlow(tmpVal.ToString)
                            txt_KeyPress(txt33, Nothing)
                        Case "txtIn12"
                            txt36.Text = convertFromVolFlow(tmpVal.ToString)
                            txt_KeyPress(txt36, Nothing)
                        Case "txtIn18"
                            txt41.Text = convertFromVolFlow(tmpVal.ToString)
                            txt_KeyPress(txt41, Nothing)
                        Case "txtIn21"
                            txt44.Text = convertFromVolFlow(tmpVal.ToString)
                            txt_KeyPress(txt44, Nothing)
                    End Select
                Case "txtIn04", "txtIn07", "txtIn10", "txtIn13", "txtIn19", "txtIn22"
                    Select Case TB.Name
                        Case "txtIn04"
                            ' Pressure pairs are 04→28, 07→31, 10→34, 13→37, 19→42 and 22→45,
                            ' mirrored in txt_TextChanged.
                            txt28.Text = convertFromPressure(tmpVal.ToString)
                            txt_KeyPress(txt28, Nothing)
                        Case "txtIn07"
                            txt31.Text = convertFromPressure(tmpVal.ToString)
                            txt_KeyPress(txt31, Nothing)
                        Case "txtIn10"
                            txt34.Text = convertFromPressure(tmpVal.ToString)
                            txt_KeyPress(txt34, Nothing)
                        Case "txtIn13"
                            txt37.Text = convertFromPressure(tmpVal.ToString)
                            txt_KeyPress(txt37, Nothing)
                        Case "txtIn19"
                            txt42.Text = convertFromPressure(tmpVal.ToString)
                            txt_KeyPress(txt42, Nothing)
                        Case "txtIn22"
                            txt45.Text = convertFromPressure(tmpVal.ToString)
                            txt_KeyPress(txt45, Nothing)
                    End Select
                Case "txtIn05", "txtIn08", "txtIn11", "txtIn14", "txtIn20", "txtIn23"
                    Select Case TB.Name
                        Case "txtIn05"
                            txt29.Text = convertFromVelocity(tmpVal.ToString)
                            txt_KeyPress(txt29, Nothing)
                        Case "txtIn08"
                            txt32.Text = convertFromVelocity(tmpVal.ToString)
                            txt_KeyPress(txt32, Nothing)
                        Case "txtIn11"
                            txt35.Text = convertFromVelocity(tmpVal.ToString)
                            txt_KeyPress(txt35, Nothing)
                        Case "txtIn14"
                            txt38.Text = convertFromVelocity(tmpVal.ToString)
                            txt_KeyPress(txt38, Nothing)
                        Case "txtIn20"
                            txt43.Text = convertFromVelocity(tmpVal.ToString)
                            txt_KeyPress(txt43, Nothing)
                        Case "txtIn23"
                            txt46.Text = convertFromVelocity(tmpVal.ToString)
                            txt_KeyPress(txt46, Nothing)
                    End Select
                Case "txtIn24", "txtIn25", "txtIn26"
                    Select Case TB.Name
                        Case "txtIn24"
                            ' txtIn24 goes to txt40 and txtIn25 to txt39, crossed. txt_TextChanged
                            ' maps 39 and 40 back the same crossed way.
                            txt40.Text = convertFromVolt(tmpVal.ToString)
                            txt_KeyPress(txt40, Nothing)
                        Case "txtIn25"
                            txt39.Text = convertFromVolt(tmpVal.ToString)
                            txt_KeyPress(txt39, Nothing)
                        Case "txtIn26"
                            txt47.Text = convertFromCValue(tmpVal.ToString)
                            txt_KeyPress(txt47, Nothing)
                    End Select
                Case "txtIn27", "txtIn28", "txtIn29", "txtIn30", "txtIn31", "txtIn32", _
                    "txtIn33", "txtIn34", "txtIn35", "txtIn36", "txtIn42"
                    Select Case TB.Name
                        Case "txtIn27"
                            ' Times are copied without conversion. Note the crossed pairs 27→58
                            ' and 28→57, and 42→59.
                            txt58.Text = tmpVal.ToString
                            txt_KeyPress(txt58, Nothing)
                        Case "txtIn28"
                            txt57.Text = tmpVal.ToString
                            txt_KeyPress(txt57, Nothing)
                        Case "txtIn29"
                            txt49.Text = tmpVal.ToString
                            txt_KeyPress(txt49, Nothing)
                        Case "txtIn30"
                            txt50.Text = tmpVal.ToString
                            txt_KeyPress(txt50, Nothing)
                        Case "txtIn31"
                            txt51.Text = tmpVal.ToString
                            txt_KeyPress(txt51, Nothing)
                        Case "txtIn32"
                            txt52.Text = tmpVal.ToString
                            txt_KeyPress(txt52, Nothing)
                        Case "txtIn33"
                            txt53.Text = tmpVal.ToString
                            txt_KeyPress(txt53, Nothing)
                        Case "txtIn34"
                            txt54.Text = tmpVal.ToString
                            txt_KeyPress(txt54, Nothing)
                        Case "txtIn35"
                            txt55.Text = tmpVal.ToString
                            txt_KeyPress(txt55, Nothing)
                        Case "txtIn36"
                            txt56.Text = tmpVal.ToString
                            txt_KeyPress(txt56, Nothing)
                        Case "txtIn42"
                            txt59.Text = tmpVal.ToString
                            txt_KeyPress(txt59, Nothing)
                    End Select
                Case "txtIn44", "txtIn45", "txtIn46", "txtIn47", "txtIn48", "txtIn49"
                    Select Case TB.Name
                        Case "txtIn44"
                            ' User-defined fields go to txt60 to txt65. These registers are not in
                            ' txt_TextChanged's Handles list.
                            txt60.Text = tmpVal.ToString
                            txt_KeyPress(txt60, Nothing)
                        Case "txtIn45"
                            txt61.Text = tmpVal.ToString
                            txt_KeyPress(txt61, Nothing)
                        Case "txtIn46"
                            txt62.Text = tmpVal.ToString
                            txt_KeyPress(txt62, Nothing)
                        Case "txtIn47"
                            txt63.Text = tmpVal.ToString
                            txt_KeyPress(txt63, Nothing)
                        Case "txtIn48"
                            txt64.Text = tmpVal.ToString
                            txt_KeyPress(txt64, Nothing)
                        Case "txtIn49"
                            txt65.Text = tmpVal.ToString
                            txt_KeyPress(txt65, Nothing)
                    End Select
                ' The device's version is shown only; no register takes it.
                Case "txtIn43"
                ' Any handled name missing from this list halts in the debugger, so a field added
                ' to the Handles clause needs a Case here too.
                Case Else
                    Stop
            End Select
        End If
    End Sub

#End Region


#Region "Textbox part (output)"

    ''' <summary>
    ''' The reverse of txtIn_TextChanged, opt_CheckedChanged and chk_CheckStateChanged: a register
    ''' that comes from the device, a file or Cancel is shown in the field, option button or check
    ''' box the user reads. While pStart is True the user's field is the source, so nothing happens.
    ''' txt00 and txt01 have no field.
    ''' </summary>
    Private Sub txt_TextChanged(sender As Object, e As EventArgs) Handles _
        txt02.TextChanged, _
        txt03.TextChanged, _
        txt04.TextChanged, _
        txt05.TextChanged, _
        txt06.TextChanged, _
        txt07.TextChanged, _
        txt08.TextChanged, _
        txt09.TextChanged, _
        txt10.TextChanged, _
        txt11.TextChanged, _
        txt12.TextChanged, _
        txt13.TextChanged, _
        txt14.TextChanged, _
        txt15.TextChanged, _
        txt16.TextChanged, _
        txt17.TextChanged, _
        txt18.TextChanged, _
        txt19.TextChanged, _
        txt20.TextChanged, _
        txt21.TextChanged, _
        txt22.TextChanged, _
        txt23.TextChanged, _
        txt24.TextChanged, _
        txt25.TextChanged, _
        txt26.TextChanged, _
        txt27.TextChanged, _
        txt28.TextChanged, _
        txt29.TextChanged, _
        txt30.TextChanged, _
        txt31.TextChanged, _
        txt32.TextChanged, _
        txt33.TextChanged, _
        txt34.TextChanged, _
        txt35.TextChanged, _
        txt36.TextChanged, _
        txt37.TextChanged, _
        txt38.TextChanged, _
        txt39.TextChanged, _
        txt40.TextChanged, _
        txt41.TextChanged, _
        txt42.TextChanged, _
        txt43.TextChanged, _
        txt44.TextChanged, _
        txt45.TextChanged, _
        txt46.TextChanged, _
        txt47.TextChanged, _
        txt48.TextChanged, _
        txt49.TextChanged, _
        txt50.TextChanged, _
        txt51.TextChanged, _
        txt52.TextChanged, _
        txt53.TextChanged, _
        txt54.TextChanged, _
        txt55.TextChanged, _
        txt56.TextChanged, _
        txt57.TextChanged, _
        txt58.TextChanged, _
        txt59.TextChanged

        ' Handles only the register boxes txt02 to txt59; the reverse of each pairing in
        ' txtIn_TextChanged.
        Dim TB As TextBox = DirectCast(sender, TextBox)
        Dim n As Integer

        If pStart Then Exit Sub

        ' The register number is the two characters after "txt"; for example, "txt27" gives 27.
        ' Numbers not listed below change nothing.
        Select Case Convert.ToInt32(TB.Name.Substring(3, 2))
            ' Eight two-character registers make one name; the padding spaces are trimmed.
            Case 2 To 9 : txtIn00.Text = JoinRegisters(2)
            Case 10 To 17 : txtIn01.Text = JoinRegisters(10)
            Case 18 To 25 : txtIn02.Text = JoinRegisters(18)
            Case 26
                ' An empty register leaves the buttons as they are. Text that is not an integer
                ' makes Convert.ToInt32 throw.
                If TB.Text = "" Then Exit Sub
                n = Convert.ToInt32(TB.Text)
                ' Register 26 is a bit word. Bits 0 to 5 drive opt00 to opt05, bits 13 and 14
                ' drive opt06 and opt07, and bit 12 drives chk13, each as TEST_BIT reports for
                ' that index.
                opt00.Checked = TEST_BIT(n, 0)
                opt01.Checked = TEST_BIT(n, 1)
                opt02.Checked = TEST_BIT(n, 2)
                opt03.Checked = TEST_BIT(n, 3)
                opt04.Checked = TEST_BIT(n, 4)
                opt05.Checked = TEST_BIT(n, 5)
                opt06.Checked = TEST_BIT(n, 13)
                opt07.Checked = TEST_BIT(n, 14)
                opt12.Checked = TEST_BIT(n, 10)
                ' Bits 10 and 11 each drive a pair of buttons, and the second of each pair is set
                ' explicitly to the opposite state, so every value of the register gives exactly
                ' one checked button per pair.
                opt13.Checked = Not opt12.Checked
                opt14.Checked = TEST_BIT(n, 11)
                opt15.Checked = Not opt14.Checked
                ' CheckState, not Checked: Mono raises CheckStateChanged only for CheckState.
                chk13.CheckState = If(TEST_BIT(n, 12), CheckState.Checked, CheckState.Unchecked)
            Case 48
                If TB.Text = "" Then Exit Sub
                n = Convert.ToInt32(TB.Text)
                ' Register 48 holds bit 12 for the opt08/opt09 pair and bit 9 for the opt10/opt11
                ' pair. Bits 0 to 8, 10, 11 and 13 feed chk01 to chk12 in the order below, and
                ' bits 14 and above are not read.
                opt08.Checked = TEST_BIT(n, 12)
                opt09.Checked = Not opt08.Checked
                opt10.Checked = TEST_BIT(n, 9)
                opt11.Checked = Not opt10.Checked
                chk01.CheckState = If(TEST_BIT(n, 11), CheckState.Checked, CheckState.Unchecked)
                chk02.CheckState = If(TEST_BIT(n, 13), CheckState.Checked, CheckState.Unchecked)
                chk03.CheckState = If(TEST_BIT(n, 8), CheckState.Checked, CheckState.Unchecked)
                chk04.CheckState = If(TEST_BIT(n, 10), CheckState.Checked, CheckState.Unchecked)
                chk05.CheckState = If(TEST_BIT(n, 4), CheckState.Checked, CheckState.Unchecked)
                chk06.CheckState = If(TEST_BIT(n, 5), CheckState.Checked, CheckState.Unchecked)
                chk07.CheckState = If(TEST_BIT(n, 6), CheckState.Checked, CheckState.Unchecked)
                chk08.CheckState = If(TEST_BIT(n, 7), CheckState.Checked, CheckState.Unchecked)
                chk09.CheckState = If(TEST_BIT(n, 0), CheckState.Checked, CheckState.Unchecked)
                chk10.CheckState = If(TEST_BIT(n, 1), CheckState.Checked, CheckState.Unchecked)
                chk11.CheckState = If(TEST_BIT(n, 2), CheckState.Checked, CheckState.Unchecked)
                chk12.CheckState = If(TEST_BIT(n, 3), CheckState.Checked, CheckState.Unchecked)
            ' ShowRegister runs the register text through the convertTo function paired with the
            ' field's convertFrom function, using the same register-to-field pairs as the forward
            ' direction.
            Case 27 : ShowRegister(TB, txtIn03, AddressOf convertToVolFlow)
            Case 28 : ShowRegister(TB, txtIn04, AddressOf convertToPressure)
            Case 29 : ShowRegister(TB, txtIn05, AddressOf convertToVelocity)
            Case 30 : ShowRegister(TB, txtIn06, AddressOf convertToVolFlow)
            Case 31 : ShowRegister(TB, txtIn07, AddressOf convertToPressure)
            Case 32 : ShowRegister(TB, txtIn08, AddressOf convertToVelocity)
            Case 33 : ShowRegister(TB, txtIn09, AddressOf convertToVolFlow)
            Case 34 : ShowRegister(TB, txtIn10, AddressOf convertToPressure)
            Case 35 : ShowRegister(TB, txtIn11, AddressOf convertToVelocity)
            Case 36 : ShowRegister(TB, txtIn12, AddressOf convertToVolFlow)
            Case 37 : ShowRegister(TB, txtIn13, AddressOf convertToPressure)
            Case 38 : ShowRegister(TB, txtIn14, AddressOf convertToVelocity)
            Case 39 : ShowRegister(TB, txtIn25, AddressOf convertToVolt)
            Case 40 : ShowRegister(TB, txtIn24, AddressOf convertToVolt)
            Case 41 : ShowRegister(TB, txtIn18, AddressOf convertToVolFlow)
            Case 42 : ShowRegister(TB, txtIn19, AddressOf convertToPressure)
            Case 43 : ShowRegister(TB, txtIn20, AddressOf convertToVelocity)
            Case 44 : ShowRegister(TB, txtIn21, AddressOf convertToVolFlow)
            Case 45 : ShowRegister(TB, txtIn22, AddressOf convertToPressure)
            Case 46 : ShowRegister(TB, txtIn23, AddressOf convertToVelocity)
            Case 47 : ShowRegister(TB, txtIn26, AddressOf convertToCValue)
            ' Time registers are shown unchanged through an identity lambda. 57→txtIn28,
            ' 58→txtIn27 and 59→txtIn42 mirror the crossed forward pairs.
            Case 49 : ShowRegister(TB, txtIn29, Function(v) v)
            Case 50 : ShowRegister(TB, txtIn30, Function(v) v)
            Case 51 : ShowRegister(TB, txtIn31, Function(v) v)
            Case 52 : ShowRegister(TB, txtIn32, Function(v) v)
            Case 53 : ShowRegister(TB, txtIn33, Function(v) v)
            Case 54 : ShowRegister(TB, txtIn34, Function(v) v)
            Case 55 : ShowRegister(TB, txtIn35, Function(v) v)
            Case 56 : ShowRegister(TB, txtIn36, Function(v) v)
            Case 57 : ShowRegister(TB, txtIn28, Function(v) v)
            Case 58 : ShowRegister(TB, txtIn27, Function(v) v)
            Case 59 : ShowRegister(TB, txtIn42, Function(v) v)
        End Select
    End Sub

    ''' <summary>
    ''' Concatenates the Text of TextBoxCollection entries first through first + 7, eight in all, in
    ''' index order.
    ''' </summary>
    Private Function JoinRegisters(ByVal first As Integer) As String
        Dim s As String = ""
        For i As Integer = first To first + 7
            s &= CType(TextBoxCollection(i), TextBox).Text
        Next
        ' TrimEnd removes the spaces that PadRight added in txtIn_TextChanged, so "ABC" comes back
        ' as "ABC". Trailing spaces the user typed are removed as well.
        Return s.TrimEnd()
    End Function

    ''' <summary>An empty register empties its field.</summary>
    Private Sub ShowRegister(ByVal register As TextBox, ByVal field As TextBox, ByVal convert As Func(Of String, String))
        If register.Text = "" Then
            field.Text = ""
        Else
            ' Writing field.Text raises txtIn_TextChanged. ShowRegister is called here only after
            ' txt_TextChanged has found pStart False, so that handler just resets the field's
            ' colour and hides cmdDummy.
            field.Text = convert(register.Text)
        End If
    End Sub

#End Region

End Class
