''' <summary>
''' Lets the user reprint a single label type. Each print button sets the shared PrintActive flags
''' so only its own entry is true, then calls MainForm.PrintFunc, so no choice lingers from an
''' earlier click.
''' </summary>
Public Class RePrintForm
    Private Sub btnPrBox_Click(sender As Object, e As EventArgs) Handles btnPrBox.Click
        ' Exactly one PrintActive flag is set before MainForm.PrintFunc runs: index 0 box, 1
        ' warranty, 2 serial.
        PrintActive(PrintList.BoxCode) = True : PrintActive(PrintList.Warranty) = False : PrintActive(PrintList.ProdLabel) = False
        MainForm.PrintFunc()
    End Sub
    Private Sub btnPrWar_Click(sender As Object, e As EventArgs) Handles btnPrWar.Click
        ' All three flags are written again so a box or serial choice from a previous click is
        ' cleared.
        PrintActive(PrintList.BoxCode) = False : PrintActive(PrintList.Warranty) = True : PrintActive(PrintList.ProdLabel) = False
        MainForm.PrintFunc()
    End Sub
    Private Sub btnPrSer_Click(sender As Object, e As EventArgs) Handles btnPrSer.Click
        ' The serial button selects the ProdLabel entry.
        PrintActive(PrintList.BoxCode) = False : PrintActive(PrintList.Warranty) = False : PrintActive(PrintList.ProdLabel) = True
        MainForm.PrintFunc()
    End Sub
    Private Sub btnPrExit_Click(sender As Object, e As EventArgs) Handles btnPrExit.Click
        ' Closing the form raises FormClosed, handled below.
        Me.Close()
    End Sub

    Private Sub RePrintForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Close()
    End Sub
End Class
