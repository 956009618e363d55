' Filters typed characters in the txtIn boxes according to each box's name, and flags the txt
' boxes as edited on any keystroke. The first handler sets Handled to True for a character outside
' the box's allowed set, which stops the box from taking it. Backspace is allowed in every
' filtered group so users can still delete. The second handler paints the sender with DIRTYCOLOR,
' enables Apply and Cancel, and disables the save and load parameter menu items.
Partial Public Class fMain
    Inherits System.Windows.Forms.Form

    Private Sub txtIn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIn00.KeyPress, txtIn01.KeyPress, txtIn02.KeyPress, txtIn03.KeyPress, txtIn04.KeyPress, txtIn05.KeyPress, txtIn06.KeyPress, txtIn07.KeyPress, txtIn08.KeyPress, txtIn09.KeyPress, txtIn10.KeyPress, txtIn11.KeyPress, txtIn12.KeyPress, txtIn13.KeyPress, txtIn14.KeyPress, txtIn18.KeyPress, txtIn19.KeyPress, txtIn20.KeyPress, txtIn21.KeyPress, txtIn22.KeyPress, txtIn23.KeyPress, txtIn24.KeyPress, txtIn25.KeyPress, txtIn26.KeyPress, txtIn27.KeyPress, txtIn28.KeyPress, txtIn29.KeyPress, txtIn30.KeyPress, txtIn31.KeyPress, txtIn32.KeyPress, txtIn33.KeyPress, txtIn34.KeyPress, txtIn35.KeyPress, txtIn36.KeyPress, txtIn42.KeyPress, txtIn43.KeyPress, txtIn44.KeyPress, txtIn45.KeyPress, txtIn46.KeyPress, txtIn47.KeyPress, txtIn48.KeyPress, txtIn49.KeyPress
        Dim t As TextBox
        Dim s As String
        Dim c As Char

        t = CType(sender, TextBox)

        ' Dispatch is by the control's Name string, so renaming a box without updating these Case
        ' lists silently removes its filter. A box wired to this handler whose name matches no
        ' Case, such as txtIn43, accepts every key.
        s = t.Name
        Select Case s
            Case "txtIn00", "txtIn01", "txtIn02"
                c = e.KeyChar
                Select Case c
                    ' The empty branch accepts the character by leaving Handled False. Keys.Back
                    ' converts to the backspace character, code 8, which KeyPress reports when the
                    ' user deletes.
                    Case " ", "a" To "z", "A" To "Z", ":", ".", ",", "-", "_", "0" To "9", "\", "/", Convert.ToChar(Keys.Back)
                    Case Else : e.Handled = True
                End Select
            Case "txtIn03", "txtIn06", "txtIn09", "txtIn12", "txtIn18", "txtIn21"
                c = e.KeyChar
                Select Case c
                    Case "0" To "9", Convert.ToChar(Keys.Back)
                    Case Else : e.Handled = True
                End Select
            Case "txtIn04", "txtIn07", "txtIn10", "txtIn13", "txtIn19", "txtIn22"
                c = e.KeyChar
                Select Case c
                    ' The minus sign is accepted at any position and any number of times, so "5-3"
                    ' can be typed. Later parsing has to cope with that.
                    Case "0" To "9", "-", Convert.ToChar(Keys.Back)
                    Case Else : e.Handled = True
                End Select
            Case "txtIn44", "txtIn45", "txtIn46", "txtIn47", "txtIn48", "txtIn49"
                c = e.KeyChar
                Select Case c
                    Case "0" To "9", Convert.ToChar(Keys.Back)
                    Case Else : e.Handled = True
                End Select
            Case "txtIn05", "txtIn08", "txtIn11", "txtIn14", "txtIn20", "txtIn23"
                c = e.KeyChar
                Select Case c
                    ' The separator comes from the current culture, so under a culture whose
                    ' decimal separator is "," the "." key is rejected. Nothing here limits how
                    ' many separators are typed.
                    Case "0" To "9", Convert.ToChar(Keys.Back), Convert.ToChar(Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator)
                    Case Else : e.Handled = True
                End Select
            Case "txtIn24", "txtIn25", "txtIn26"
                c = e.KeyChar
                Select Case c
                    Case "0" To "9", Convert.ToChar(Keys.Back), Convert.ToChar(Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator)
                    Case Else : e.Handled = True
                End Select
            Case "txtIn27", "txtIn28", "txtIn29", "txtIn30", "txtIn31", "txtIn32", "txtIn33", "txtIn34", "txtIn35", "txtIn36", "txtIn42"
                c = e.KeyChar
                Select Case c
                    ' Digits and backspace sit in separate empty branches, but both leave Handled
                    ' False, so the effect matches the combined lists above.
                    Case "0" To "9"
                    Case Convert.ToChar(Keys.Back)
                    Case Else : e.Handled = True
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Runs for every character KeyPress delivers, including backspace, without checking content.
    ''' Any such keystroke therefore counts as an edit, even one that a txtIn filter-style check
    ''' would otherwise reject.
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt00.KeyPress, txt01.KeyPress, txt02.KeyPress, txt03.KeyPress, txt04.KeyPress, txt05.KeyPress, txt06.KeyPress, txt07.KeyPress, txt08.KeyPress, txt09.KeyPress, txt10.KeyPress, txt11.KeyPress, txt12.KeyPress, txt13.KeyPress, txt14.KeyPress, txt15.KeyPress, txt16.KeyPress, txt17.KeyPress, txt18.KeyPress, txt19.KeyPress, txt20.KeyPress, txt21.KeyPress, txt22.KeyPress, txt23.KeyPress, txt24.KeyPress, txt25.KeyPress, txt26.KeyPress, txt27.KeyPress, txt28.KeyPress, txt29.KeyPress, txt30.KeyPress, txt31.KeyPress, txt32.KeyPress, txt33.KeyPress, txt34.KeyPress, txt35.KeyPress, txt36.KeyPress, txt37.KeyPress, txt38.KeyPress, txt39.KeyPress, txt40.KeyPress, txt41.KeyPress, txt42.KeyPress, txt43.KeyPress, txt44.KeyPress, txt45.KeyPress, txt46.KeyPress, txt47.KeyPress, txt48.KeyPress, txt49.KeyPress, txt50.KeyPress, txt51.KeyPress, txt52.KeyPress, txt53.KeyPress, txt54.KeyPress, txt55.KeyPress, txt56.KeyPress, txt57.KeyPress, txt58.KeyPress, txt59.KeyPress, txt60.KeyPress, txt61.KeyPress, txt62.KeyPress, txt63.KeyPress, txt64.KeyPress, txt65.KeyPress
        Dim t As TextBox

        t = CType(sender, TextBox)
        t.ForeColor = DIRTYCOLOR
        cmdApply.Enabled = True
        cmdCancel.Enabled = True
        SaveParametersToolStripMenuItem.Enabled = False
        LoadParametersToolStripMenuItem.Enabled = False

    End Sub

End Class
