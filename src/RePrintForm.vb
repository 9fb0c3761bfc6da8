Public Class RePrintForm
    Private Sub btnPrBox_Click(sender As Object, e As EventArgs) Handles btnPrBox.Click
        ' Exactly one PrintActive flag is set before MainForm.PrintFunc runs: index 0 box, 1
        ' warranty, 2 serial.
        PrintActive(0) = True : PrintActive(1) = False : PrintActive(2) = False
        MainForm.PrintFunc()
    End Sub
    Private Sub btnPrWar_Click(sender As Object, e As EventArgs) Handles btnPrWar.Click
        PrintActive(0) = False : PrintActive(1) = True : PrintActive(2) = False
        MainForm.PrintFunc()
    End Sub
    Private Sub btnPrSer_Click(sender As Object, e As EventArgs) Handles btnPrSer.Click
        PrintActive(0) = False : PrintActive(1) = False : PrintActive(2) = True
        MainForm.PrintFunc()
    End Sub
    Private Sub btnPrExit_Click(sender As Object, e As EventArgs) Handles btnPrExit.Click
        Me.Close()
    End Sub

    Private Sub RePrintForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Close()
    End Sub
End Class
