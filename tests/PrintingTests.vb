Imports MAXIMUM_Product_Program

Public Class PrintingTests

    ''' <summary>
    ''' Saves the printer setup before Login, then opens and exits the options panel once with no
    ''' save in between.
    ''' </summary>
    Private Function Station() As MainForm
        SavePrinters()
        Dim main As MainForm = Login()
        main.btnOption.PerformClick()
        main.btnOpExit.PerformClick()
        Return main
    End Function

    <Fact>
    Public Sub PrintRun_PrintsEachActiveLabelOnItsPrinter()
        OnUi(Sub()
                 ' NewPrintLog gives the path whose printed lines Printed reads back.
                 Dim log As String = NewPrintLog()
                 Station()
                 PrintRun("AB1234XYZ567")
                 Dim lines As String() = Printed(log)
                 ' One line per printed label; index 1 is the warranty label and index 2 the
                 ' product label.
                 Assert.Equal(3, lines.Length)
                 ' Each line is tab-separated: printer, template path under Labels, the label's
                 ' fields, then copies; AB1234XYZ567 fills the one warranty field.
                 Assert.Equal("printer=WarrantyPrinter" & vbTab & "template=" & Path.Combine(Labels, "Warranty.lbx") & vbTab & "WarText=AB1234XYZ567" & vbTab & "copies=1", lines(1))
                 ' The product label carries the code twice and ProdDate as year and month, in
                 ' yyyy.MM form.
                 Assert.Equal("printer=ProductPrinter" & vbTab & "template=" & Path.Combine(Labels, "Product.lbx") & vbTab & "ProdCode=AB1234XYZ567" & vbTab & "ProdText=AB1234XYZ567" & vbTab & "ProdDate=" & Format(Now, "yyyy.MM") & vbTab & "copies=1", lines(2))
                 Assert.Empty(Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub PrintRun_StopsAtAPrinterThatIsOfflineOrNotInstalled()
        OnUi(Sub()
                 Dim log As String = NewPrintLog()
                 Station()
                 ' cupsdisable stops the CUPS queue; Finally re-enables it even if the run throws,
                 ' so later tests find the printer on.
                 Process.Start("cupsdisable", "WarrantyPrinter").WaitForExit()
                 Try
                     PrintRun("AB1234XYZ567")
                 Finally
                     Process.Start("cupsenable", "WarrantyPrinter").WaitForExit()
                 End Try
                 Assert.True(Said("WarrantyPrinter의 연결 문제 발생"))
                 ' Only one line is logged, so the run stopped at WarrantyPrinter after printing
                 ' the single label before it.
                 Assert.Single(Printed(log))

                 ' With the box printer renamed to one that does not exist, the run stops at its
                 ' first label and the log stays at one line.
                 PrintName(PrintList.BoxCode) = "NoSuchPrinter"
                 PrintRun("AB1234XYZ567")
                 Assert.True(Said("NoSuchPrinter의 연결 문제 발생"))
                 Assert.Single(Printed(log))

                 PrintName(PrintList.BoxCode) = "BoxPrinter"
                 ' The printer is put back, but the template path now points to a file that is not
                 ' there.
                 PrintAddress(PrintList.BoxCode) = Path.Combine(Labels, "Missing.lbx")
                 PrintRun("AB1234XYZ567")
                 Assert.True(Said("인쇄 중 경로 이탈 오류 발생"))
                 Assert.Single(Printed(log))
             End Sub)
    End Sub

    <Fact>
    Public Sub OptionsPanel_ListsPrintersAndSavesTheChoices()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 main.btnOption.PerformClick()
                 ' Collects the name in the first cell of each real row, skipping the grid's
                 ' new-row placeholder.
                 Dim listed = main.dgvPrinter.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList()
                 Assert.Contains("BoxPrinter", listed)
                 Assert.Contains("ProductPrinter", listed)
                 main.dgvPrinter.Rows(listed.IndexOf("ProductPrinter")).Selected = True
                 ' The selected row's name is copied into the warranty printer box.
                 main.btnPtWar_Ch1.PerformClick()
                 Assert.Equal("ProductPrinter", main.txbPtWar_Name.Text)

                 main.rdbEachPnt.Checked = True
                 Assert.True(main.gbPrintEach.Enabled)
                 ' Each-print mode enables the group with all three label boxes unticked.
                 Assert.False(main.ckbBoxPnt.Checked Or main.ckbWarPnt.Checked Or main.ckbProdPnt.Checked)
                 main.ckbWarPnt.Checked = True
                 main.btnOpSave.PerformClick()
                 main.btnOpExit.PerformClick()
                 ' With only the warranty box ticked, PrintActive reads {False, True, False} after
                 ' saving.
                 Assert.Equal({False, True, False}, PrintActive)
                 Assert.Equal("ProductPrinter", PrintName(PrintList.Warranty))

                 main = Restart(main)
                 Assert.Equal("ProductPrinter", main.txbPtWar_Name.Text)
             End Sub)
    End Sub

End Class
