''' <summary>
''' Shows the machine's serial port names in a sorted list, with the first one preselected, and lets
''' the user pick one. OK stores the selected name in myComport and writes it to key comport in
''' section MAIN of mySettingFile. Cancel clears myComport. Each button closes the form with the
''' matching DialogResult.
''' </summary>
Public Class fComPort


    Private Sub frmComPort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.ProductName & " V" & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString
        Me.CancelButton = Me.cmdCancel
        Me.AcceptButton = Me.cmdOK

        For Each sPort As String In My.Computer.Ports.SerialPortNames()
            Me.ListBox1.Items.Add(sPort)
        Next
        ' Sorting is turned on after the items are added, so the list reorders them. Index 0 then
        ' holds the alphabetically first name, for example COM1 ahead of COM3.
        Me.ListBox1.Sorted = True
        ' When no ports are found, nothing is selected.
        If Me.ListBox1.Items.Count > 0 Then
            Me.ListBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        myComport = ""
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        myComport = Me.ListBox1.Text

        ' write to myact-settingfile
        WritePrivateProfileString("MAIN", "comport", myComport, mySettingFile)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
