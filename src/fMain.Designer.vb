Imports System.IO.Ports

Partial Class fMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblLED As System.Windows.Forms.Label
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents t_Interval As System.Windows.Forms.Timer
    Friend WithEvents t_TimeOut As System.Windows.Forms.Timer
    Friend WithEvents t_Led As System.Windows.Forms.Timer
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents t_stop As System.Windows.Forms.Timer
    Friend WithEvents cmdAZ As System.Windows.Forms.Button
    Friend WithEvents cmdServiceTimeReset As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslbl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents gb00 As System.Windows.Forms.GroupBox
    Friend WithEvents txt51 As System.Windows.Forms.TextBox
    Friend WithEvents txt25 As System.Windows.Forms.TextBox
    Friend WithEvents txt50 As System.Windows.Forms.TextBox
    Friend WithEvents txt24 As System.Windows.Forms.TextBox
    Friend WithEvents txt38 As System.Windows.Forms.TextBox
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents txt49 As System.Windows.Forms.TextBox
    Friend WithEvents txt23 As System.Windows.Forms.TextBox
    Friend WithEvents txt37 As System.Windows.Forms.TextBox
    Friend WithEvents txt11 As System.Windows.Forms.TextBox
    Friend WithEvents txt48 As System.Windows.Forms.TextBox
    Friend WithEvents txt22 As System.Windows.Forms.TextBox
    Friend WithEvents txt36 As System.Windows.Forms.TextBox
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents txt47 As System.Windows.Forms.TextBox
    Friend WithEvents txt21 As System.Windows.Forms.TextBox
    Friend WithEvents txt35 As System.Windows.Forms.TextBox
    Friend WithEvents txt09 As System.Windows.Forms.TextBox
    Friend WithEvents txt46 As System.Windows.Forms.TextBox
    Friend WithEvents txt20 As System.Windows.Forms.TextBox
    Friend WithEvents txt34 As System.Windows.Forms.TextBox
    Friend WithEvents txt08 As System.Windows.Forms.TextBox
    Friend WithEvents txt45 As System.Windows.Forms.TextBox
    Friend WithEvents txt19 As System.Windows.Forms.TextBox
    Friend WithEvents txt59 As System.Windows.Forms.TextBox
    Friend WithEvents txt33 As System.Windows.Forms.TextBox
    Friend WithEvents txt07 As System.Windows.Forms.TextBox
    Friend WithEvents txt44 As System.Windows.Forms.TextBox
End Class
