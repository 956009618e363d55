Imports System.Reflection

''' <summary>
''' The registers shown in the user's fields, Cancel, the options and the parameter files.
''' </summary>
Public Class FieldsTests

    <Fact>
    Public Sub ParameterReplyShowsConvertedValuesOptionsAndCheckBoxes()
        Using h As New Harness()
            ' 13313 = 8192 + 4096 + 1024 + 1, so register 26 has bits 13, 12, 10 and 0 set.
            h.SetRegister(26, "13313")  ' VVR, Standard, bit 10 (opt12), bit 12 (chk13)
            ' 16409 = 16384 + 25: with bit 14 set, the remaining 25 reaches txtIn04 as -25.
            h.SetRegister(28, "16409")  ' bit 14 is the minus sign: -25
            ' 6672 = 4096 + 2048 + 512 + 16, which sets bits 12, 11, 9 and 4.
            h.SetRegister(48, "6672")   ' bit 12 (opt08), 9 (opt10), 11 (chk01), 4 (chk05)
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            Harness.OnUi(
                Sub()
                    Assert.Equal({"Lab 1", "Room 101", "FC 3"}, {f.txtIn00.Text, f.txtIn01.Text, f.txtIn02.Text})
                    ' Each number field shows its register converted and formatted to that field's
                    ' own decimal places, such as "0.50" and "5.7".
                    Assert.Equal({"120", "-25", "0.50", "10.00", "2.00", "5.7"}, {f.txtIn03.Text, f.txtIn04.Text, f.txtIn05.Text, f.txtIn24.Text, f.txtIn25.Text, f.txtIn26.Text})
                    Assert.Equal({"10", "30", "60", "0", "120"}, {f.txtIn29.Text, f.txtIn33.Text, f.txtIn28.Text, f.txtIn27.Text, f.txtIn42.Text})
                    Assert.True(f.opt00.Checked AndAlso f.opt06.Checked AndAlso f.opt12.Checked AndAlso f.opt15.Checked AndAlso f.chk13.Checked)
                    Assert.True(f.opt08.Checked AndAlso f.opt10.Checked AndAlso f.chk01.Checked AndAlso f.chk05.Checked)
                    ' Controls whose bits are clear in the registers read stay unchecked.
                    Assert.False(f.opt01.Checked OrElse f.opt07.Checked OrElse f.chk02.Checked OrElse f.chk09.Checked)
                    ' The enabled state of these labels is redrawn from the same register bits as
                    ' the options.
                    Assert.True(f.Label77.Enabled AndAlso f.lblDI02.Enabled)
                    ' A fresh read leaves nothing pending, so Apply stays off.
                    Assert.False(f.cmdApply.Enabled)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub CancelRestoresTheLastValuesRead()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            ' Editing the shown field at once rewrites the raw register text in txt27. In l/s the
            ' value is unchanged (200 stays 200), the text turns red and Apply is enabled.
            Harness.OnUi(Sub() f.txtIn03.Text = "200")
            Assert.Equal("200", Harness.OnUi(Function() f.txt27.Text))
            Assert.True(Harness.OnUi(Function() f.txt27.ForeColor = Color.Red AndAlso f.cmdApply.Enabled))
            ' Cancel puts the last values read back into both the shown field and the raw
            ' register.
            Harness.OnUi(Sub() f.cmdCancel.PerformClick())
            Assert.Equal({"120", "120"}, Harness.OnUi(Function() {f.txtIn03.Text, f.txt27.Text}))
            Assert.False(Harness.OnUi(Function() f.txt27.ForeColor = Color.Red OrElse f.cmdApply.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub OptionsSetTheirBitsAndRedraw()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            Harness.OnUi(
                Sub()
                    Assert.False(f.Label81.Enabled OrElse f.lblDO3.Enabled)
                    ' opt07 writes 16385 = 16384 + 1 (bits 14 and 0) into txt26 and redraws which
                    ' labels are enabled.
                    f.opt07.PerformClick()
                    Assert.Equal("16385", f.txt26.Text)
                    Assert.True(f.Label81.Enabled AndAlso f.Label82.Enabled AndAlso f.lblDO3.Enabled AndAlso f.Label48.Enabled)
                    ' 16416 = 16384 + 32: bit 0 is cleared and bit 5 set, so opt05 replaces
                    ' opt07's bit instead of adding to it.
                    f.opt05.PerformClick()
                    Assert.Equal("16416", f.txt26.Text)
                    Assert.False(f.Label79.Enabled OrElse f.lblDO1.Enabled OrElse f.cmdAZ.Enabled)
                    Assert.Equal("VKS", f.Label45.Text)
                    Assert.Equal(New Point(561, 30), f.Label39.Location)
                    ' opt12 adds bit 10 (16416 + 1024 = 17440) and moves Label39 down 111 pixels,
                    ' from y 30 to y 141.
                    f.opt12.PerformClick()
                    Assert.Equal("17440", f.txt26.Text)
                    Assert.Equal(New Point(561, 141), f.Label39.Location)
                    ' chk03 sets bit 8 of register 48 (256) and enables its labels.
                    f.chk03.CheckState = CheckState.Checked
                    Assert.Equal("256", f.txt48.Text)
                    Assert.True(f.Label78.Enabled AndAlso f.lblDI03.Enabled)
                    ' opt08 adds bit 12 while keeping chk03's bit: 4096 + 256 = 4352.
                    f.opt08.PerformClick()
                    Assert.Equal("4352", f.txt48.Text)
                    Assert.True(f.txt26.ForeColor = Color.Red AndAlso f.txt48.ForeColor = Color.Red AndAlso f.cmdApply.Enabled)
                End Sub)
        End Using
    End Sub

    ''' <summary>Puts a path into the file dialog of SFD or OFD.</summary>
    Friend Shared Function FileName(ByVal dialog As FileDialog, ByVal path As String) As Action(Of Form)
        ' Sets the text of the dialog's non-public fileNameComboBox through reflection. When
        ' Answer then clicks the button, the dialog takes this path as typed.
        Return Sub(form) DirectCast(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), ComboBox).Text = path
    End Function

    <Fact>
    Public Sub SaveThenLoadGivesTheSameRegistersMarkedDirty()
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            Dim tmc As String = Path.Combine(h.Folder, "p.tmc")
            ' The answer is queued before the click because the dialog is modal. The click returns
            ' only after the timer on the UI thread has filled in the path and pressed Save.
            Harness.Answer("Save", FileName(f.SFD, tmc))
            Harness.OnUi(Sub() f.SaveParametersToolStripMenuItem.PerformClick())
            Assert.Equal(tmc, h.Setting("lastPath"))
            Dim saved As String() = File.ReadAllLines(tmc)
            Assert.Contains("ApplicationName=IxnoVia", saved)
            ' Registers are saved under their raw field names, with the value between pipes.
            Assert.Contains("txt27=|120|", saved)
            ' A key the file lacks (txt30) keeps the register as it is.
            File.WriteAllLines(tmc, saved.Where(Function(l) Not l.StartsWith("txt30=")).Select(Function(l) If(l = "txt27=|120|", "txt27=|150|", l)))
            Harness.Answer("Open", FileName(f.OFD, tmc))
            Harness.OnUi(Sub() f.LoadParametersToolStripMenuItem.PerformClick())
            Harness.OnUi(
                Sub()
                    ' txt27 and its shown field both take the loaded 150. txt30 keeps the 240 it
                    ' already had because its key is absent.
                    Assert.Equal({"150", "150", "240"}, {f.txt27.Text, f.txtIn03.Text, f.txt30.Text})
                    Assert.True(f.txt27.ForeColor = Color.Red AndAlso f.cmdApply.Enabled)
                    ' Only registers whose value differs from the last read turn red.
                    Assert.False(f.txt30.ForeColor = Color.Red)
                End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Each row swaps one header line. "1" and ".10" are refused even though "1" equals 1.0 as a
    ''' number.
    ''' </summary>
    <Theory>
    <InlineData("ApplicationName=IxnoVia", "ApplicationName=Other")>
    <InlineData("VB Version=1.0", "VB Version=1")>
    <InlineData("VB Version=1.0", "VB Version=.10")>
    <InlineData("VB Version=1.0", "VB Version=2.0")>
    Public Sub LoadRefusesAnotherApplicationOrVersion(ByVal good As String, ByVal bad As String)
        Using h As New Harness()
            h.StartDevice()
            Dim f As fMain = Harness.Connect()
            Dim tmc As String = Path.Combine(h.Folder, "p.tmc")
            ' The file has a [MAIN] header section and a [CP] section. Select replaces only the
            ' line equal to good.
            File.WriteAllLines(tmc, {"[MAIN]", "ApplicationName=IxnoVia", "VB Version=1.0", "[CP]", "txt27=|150|"}.Select(Function(l) If(l = good, bad, l)))
            Harness.Answer("Open", FileName(f.OFD, tmc))
            ' A second answer closes the message box that reports the refusal.
            Harness.Answer("OK")
            Harness.OnUi(Sub() f.LoadParametersToolStripMenuItem.PerformClick())
            ' Exactly two dialogs appear, the file dialog and the message. No other prompt follows
            ' the refusal.
            Assert.Equal(2, Harness.Dialogs.Count)
            ' A refused file changes no register and leaves nothing pending.
            Assert.Equal("120", Harness.OnUi(Function() f.txt27.Text))
            Assert.False(Harness.OnUi(Function() f.cmdApply.Enabled))
        End Using
    End Sub

End Class
