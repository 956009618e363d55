Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Threading
Imports System.Timers
Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fMain
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes this field reachable from any code in the same assembly, not only from fMain.
    ''' WithEvents lets a method attach to it with a Handles clause, and assigning a different
    ''' TextBox to the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents txtIn09 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn04 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Label takes no keyboard focus and accepts no typing, so its Text changes only when code
    ''' assigns it; it still raises Click and other mouse events.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIn14 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn13 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn11 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn10 As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit02 As System.Windows.Forms.Label
    Friend WithEvents txtIn15 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtIn17 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn16 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the image it held before, so a bitmap
    ''' that is replaced again and again keeps its memory until it is disposed or collected.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblUnit06 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblUnit05 As System.Windows.Forms.Label
    Friend WithEvents txtIn21 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn24 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn18 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtIn23 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn22 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn26 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn25 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtIn20 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn19 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checking a RadioButton clears the other radio buttons that share its parent container.
    ''' CheckedChanged fires on both the one cleared and the one set, so a handler bound to both
    ''' runs twice for one click and must test Checked.
    ''' </summary>
    Friend WithEvents opt08 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including when code assigns it. Setting a box
    ''' from code therefore runs the same handler as a user click, which can start an update loop if
    ''' the handler writes back to another control.
    ''' </summary>
    Friend WithEvents chk01 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtIn28 As System.Windows.Forms.TextBox
    Friend WithEvents chk04 As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chk03 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Setting Enabled to False on a GroupBox disables every control inside it without changing
    ''' their own Enabled values. Radio buttons placed in it form a group separate from those
    ''' outside it.
    ''' </summary>
    Friend WithEvents gbTFM As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtIn27 As System.Windows.Forms.TextBox
    Friend WithEvents chk02 As System.Windows.Forms.CheckBox
    Friend WithEvents opt09 As System.Windows.Forms.RadioButton
    Friend WithEvents opt11 As System.Windows.Forms.RadioButton
    Friend WithEvents opt10 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' GroupBox9 through GroupBox15 are declared in no numeric order; on-screen position comes from
    ''' Location and focus order from TabIndex, not from the number in the name.
    ''' </summary>
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtIn36 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents chk08 As System.Windows.Forms.CheckBox
    Friend WithEvents txtIn32 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents chk12 As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtIn31 As System.Windows.Forms.TextBox
    Friend WithEvents chk11 As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents chk07 As System.Windows.Forms.CheckBox
    Friend WithEvents txtIn35 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtIn30 As System.Windows.Forms.TextBox
    Friend WithEvents chk10 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents chk06 As System.Windows.Forms.CheckBox
    Friend WithEvents txtIn34 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents chk09 As System.Windows.Forms.CheckBox
    Friend WithEvents chk05 As System.Windows.Forms.CheckBox
    Friend WithEvents txtIn33 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtIn29 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' Controls belong to the thread that created the form. Code running on a System.Threading
    ''' thread or in a System.Timers.Timer Elapsed handler, both imported here, must use Invoke or
    ''' BeginInvoke before setting Text or BackColor on a label such as this.
    ''' </summary>
    Friend WithEvents lblDO5 As System.Windows.Forms.Label
    Friend WithEvents lblDO3 As System.Windows.Forms.Label
    Friend WithEvents lblDI03 As System.Windows.Forms.Label
    Friend WithEvents lblDO4 As System.Windows.Forms.Label
    Friend WithEvents lblDO2 As System.Windows.Forms.Label
    Friend WithEvents lblDI02 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lblDO1 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lblDI01 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lblMDTfault As System.Windows.Forms.Label
    Friend WithEvents lblAlarm As System.Windows.Forms.Label
    Friend WithEvents chk13 As System.Windows.Forms.CheckBox
    Friend WithEvents txtIn42 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents lblLastUser As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is never Nothing; an emptied box returns a zero-length string. With Option
    ''' Strict Off, text converts to a number implicitly, and that conversion throws
    ''' InvalidCastException for "" or "abc", for example CInt("").
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Click fires on mouse release over the button, on Enter or Space while it has focus, and on
    ''' PerformClick, so its handler can run from code as well as from the user.
    ''' </summary>
    Friend WithEvents cmdEEPROM As System.Windows.Forms.Button
    ''' <summary>
    ''' SFD and OFD return a DialogResult from ShowDialog. FileName only holds the user's choice
    ''' when the result is OK. On Cancel it keeps whatever value it had before.
    ''' </summary>
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' CheckFileExists is True by default for an OpenFileDialog, so OK comes back only for a file
    ''' that exists; a typed name of a missing file keeps the dialog open with a warning.
    ''' </summary>
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' TextChanged fires on every Text assignment from code as well as on each keystroke. Typing
    ''' "12" raises it twice, once for "1" and once for "12", so a handler sees partial input.
    ''' </summary>
    Friend WithEvents txtIn41 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn43 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn40 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn39 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn38 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn37 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Button whose Enabled is False raises no Click from mouse or keyboard. Hiding it with
    ''' Visible False also keeps the user from reaching it.
    ''' </summary>
    Friend WithEvents cmdDummy As System.Windows.Forms.Button
    ''' <summary>
    ''' ToolStripMenuItems never form an exclusive group the way radio buttons do. Checking one item
    ''' leaves the other item's Checked value alone, and with CheckOnClick at its default of False,
    ''' Checked changes only when code sets it.
    ''' </summary>
    Friend WithEvents TSMIVolumeFlowUnitls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIVolumeFlowUnitmh As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' txt60 through txt65 are ordinary TextBoxes like the txtIn fields. ReadOnly, when set, blocks
    ''' typing but not assignment from code.
    ''' </summary>
    Friend WithEvents txt65 As System.Windows.Forms.TextBox
    Friend WithEvents txt64 As System.Windows.Forms.TextBox
    Friend WithEvents txt63 As System.Windows.Forms.TextBox
    Friend WithEvents txt62 As System.Windows.Forms.TextBox
    Friend WithEvents txt61 As System.Windows.Forms.TextBox
    Friend WithEvents txt60 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn47 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn46 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn45 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn44 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn49 As System.Windows.Forms.TextBox
    Friend WithEvents txtIn48 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Moving or hiding a GroupBox moves or hides every child in its Controls collection, and a
    ''' child's Location is measured from the group's client area, not from the form.
    ''' </summary>
    Friend WithEvents gbScanning As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' SerialPort.PortName cannot be changed while the port is open; doing so throws
    ''' InvalidOperationException. The port has to be closed before a new name is assigned and
    ''' reopened afterwards.
    ''' </summary>
    Friend WithEvents ChangeComportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' The full System.Windows.Forms qualification is needed because System.Timers is also imported
    ''' and defines its own Timer. This Timer raises Tick on the UI thread, so a Tick handler can
    ''' set control properties directly. It stays idle until Enabled is True or Start is called.
    ''' </summary>
    Friend WithEvents t_StatusText As System.Windows.Forms.Timer
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolStripMenuItem raises Click when chosen and CheckedChanged when Checked changes. The
    ''' second also fires when code sets Checked.
    ''' </summary>
    Friend WithEvents TSMILanguageDE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMILanguageEN As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator only draws a divider and cannot be selected, so the user never raises
    ''' Click on it.
    ''' </summary>
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblNotActive As System.Windows.Forms.Label
    ''' <summary>
    ''' Visible on one Label has no effect on any other, so lblNotActive and lblActive each keep
    ''' their own Visible and Text state until code sets them.
    ''' </summary>
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents lblMV2 As System.Windows.Forms.Label
    Friend WithEvents lblMV1 As System.Windows.Forms.Label
    Friend WithEvents lblDoorClosed As System.Windows.Forms.Label
    Friend WithEvents lblDoorOpen As System.Windows.Forms.Label
    Friend WithEvents opt14 As System.Windows.Forms.RadioButton
    Friend WithEvents opt15 As System.Windows.Forms.RadioButton
    Friend WithEvents opt12 As System.Windows.Forms.RadioButton
    Friend WithEvents opt13 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' With SizeMode at its default of Normal, a PictureBox draws the image at its top-left corner
    ''' and clips whatever lies beyond its bounds, without scaling.
    ''' </summary>
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaxLength defaults to 32767 characters, and typed text is not checked for being numeric, so
    ''' any value read from txtOffset must be validated before it is converted.
    ''' </summary>
    Friend WithEvents txtOffset As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Panel draws no caption or border by default. Child controls move, hide and disable with
    ''' it, and radio buttons placed directly on it form their own exclusive group.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' AutoScroll is False by default, so children placed beyond the panel's bounds are clipped
    ''' rather than scrolled into view.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    'Debug
    Dim listeners As System.Diagnostics.TextWriterTraceListener
    ''' <summary>
    ''' A StreamReader or StreamWriter holds its file open until Close or Dispose is called. While
    ''' it is open, opening the same file again for writing fails.
    ''' </summary>
    Dim StreamRFile As System.IO.StreamReader
    ''' <summary>
    ''' StreamWriter buffers its output. Text reaches the file only on Flush, Close or Dispose, or
    ''' when AutoFlush is True, so unflushed lines are lost if the process ends.
    ''' </summary>
    Dim StreamWFile As System.IO.StreamWriter
    'End Debug
    Dim f As Form
    ''' <summary>
    ''' Fields declared with Dim at class level are Private to fMain. Boolean fields start as False,
    ''' so bStop is False when the form is created.
    ''' </summary>
    Dim bStop As Boolean 'on True do Stop
    ''' <summary>
    ''' Each fMain instance has its own bLED, shared by all of that instance's methods. Code that
    ''' toggles it with bLED = Not bLED alternates True and False, starting from True on the first
    ''' call.
    ''' </summary>
    Dim bLED As Boolean
    ''' <summary>
    ''' Declared without a size, RXD is Nothing until it is assigned or sized with ReDim. Reading
    ''' Length or indexing it before then throws NullReferenceException. ReDim without Preserve
    ''' discards any bytes already held.
    ''' </summary>
    Dim RXD() As Byte
    ''' <summary>
    ''' sRXD starts as Nothing, not as a zero-length string. VB's = operator and Len treat Nothing
    ''' as empty, but calling a member such as Length or Substring on it throws.
    ''' </summary>
    Dim sRXD As String
    ''' <summary>
    ''' SerialPort.Write(buffer, offset, count) throws ArgumentNullException for a Nothing buffer.
    ''' It throws ArgumentException when offset plus count exceeds the buffer length. TXD is
    ''' sized to the 6-byte request frame.
    ''' </summary>
    Dim TXD(5) As Byte
End Class
