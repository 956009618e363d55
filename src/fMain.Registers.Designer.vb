Partial Class fMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt18 As System.Windows.Forms.TextBox
    Friend WithEvents txt58 As System.Windows.Forms.TextBox
    Friend WithEvents txt32 As System.Windows.Forms.TextBox
    Friend WithEvents txt06 As System.Windows.Forms.TextBox
    Friend WithEvents txt43 As System.Windows.Forms.TextBox
    Friend WithEvents txt17 As System.Windows.Forms.TextBox
    Friend WithEvents txt57 As System.Windows.Forms.TextBox
    Friend WithEvents txt31 As System.Windows.Forms.TextBox
    Friend WithEvents txt05 As System.Windows.Forms.TextBox
    Friend WithEvents txt42 As System.Windows.Forms.TextBox
    Friend WithEvents txt16 As System.Windows.Forms.TextBox
    Friend WithEvents txt56 As System.Windows.Forms.TextBox
    Friend WithEvents txt30 As System.Windows.Forms.TextBox
    Friend WithEvents txt04 As System.Windows.Forms.TextBox
    Friend WithEvents txt41 As System.Windows.Forms.TextBox
    Friend WithEvents txt15 As System.Windows.Forms.TextBox
    Friend WithEvents txt55 As System.Windows.Forms.TextBox
    Friend WithEvents txt29 As System.Windows.Forms.TextBox
    Friend WithEvents txt03 As System.Windows.Forms.TextBox
    Friend WithEvents txt40 As System.Windows.Forms.TextBox
    Friend WithEvents txt14 As System.Windows.Forms.TextBox
    Friend WithEvents txt54 As System.Windows.Forms.TextBox
    Friend WithEvents txt28 As System.Windows.Forms.TextBox
    Friend WithEvents txt02 As System.Windows.Forms.TextBox
    Friend WithEvents txt39 As System.Windows.Forms.TextBox
    Friend WithEvents txt13 As System.Windows.Forms.TextBox
    Friend WithEvents txt53 As System.Windows.Forms.TextBox
    Friend WithEvents txt27 As System.Windows.Forms.TextBox
    Friend WithEvents txt01 As System.Windows.Forms.TextBox
    Friend WithEvents txt52 As System.Windows.Forms.TextBox
    Friend WithEvents txt26 As System.Windows.Forms.TextBox
    Friend WithEvents txt00 As System.Windows.Forms.TextBox
    Friend WithEvents tsslbl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslbl3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslbl4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslbl5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslbl6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdApply As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
