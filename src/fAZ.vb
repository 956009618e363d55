''' <summary>
''' Dialog that reports OK or Cancel through DialogResult and titles itself with the product name
''' and major.minor version.
''' </summary>
Public Class fAZ

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Setting DialogResult before Close lets code that opened the form with ShowDialog read
        ' which button was pressed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub fAZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.ProductName & " V" & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString

        ' With the control box hidden, Escape and Enter close the dialog through these buttons.
        Me.CancelButton = Me.cmdCancel
        Me.AcceptButton = Me.cmdOK

    End Sub
End Class
