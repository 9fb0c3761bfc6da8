Imports MAXIMUM_Product_Program

Public Class MainScreenTests

    <Fact>
    Public Sub Clock_ShowsTheCurrentTime()
        OnUi(Sub()
                 ' Login returns the form this test drives.
                 Dim main As MainForm = Login()
                 ' Only the date prefix is compared, so the time part the clock adds after it
                 ' cannot make the check depend on the exact second.
                 Assert.True(Pump(Function() main.lblTime.Text.StartsWith(Format(Now, "yyyy-MM-dd")), 3))
             End Sub)
    End Sub

    <Fact>
    Public Sub PortScan_ListsAndOpensThePortAndTheSavedPortOpensAtStart()
        OnUi(Sub()
                 ' The Using block ends the unit only after the restart, so the saved port is
                 ' still there to open when the new form starts.
                 Using unit As New UnitStandIn()
                     Dim main As MainForm = Login()
                     ' Before any port is chosen the state label reads OFF.
                     Assert.Equal("OFF", main.lbState.Text)
                     ' The scan button fills cboComPort, and the unit's port must be among the
                     ' listed names.
                     main.cmdSerial.PerformClick()
                     Assert.Contains(UnitStandIn.Port, main.cboComPort.Items.Cast(Of String))
                     main.cboComPort.SelectedItem = UnitStandIn.Port
                     ' Setting SelectedItem in code does not raise SelectionChangeCommitted in
                     ' Windows Forms, so the handler is invoked directly to open the port as a
                     ' user's pick would.
                     Private_(main.cboComPort, "OnSelectionChangeCommitted", EventArgs.Empty)
                     Assert.Equal("ON", main.lbState.Text)
                     Assert.True(main.PortSerial.IsOpen)
                     ' Opening the options, saving and exiting stores the chosen port so Restart
                     ' can reopen it.
                     main.btnOption.PerformClick()
                     main.btnOpSave.PerformClick()
                     main.btnOpExit.PerformClick()

                     ' Later checks must use the form Restart returns, not the old one.
                     main = Restart(main)
                     ' ON with the same PortName shows the saved port opened at start without any
                     ' pick.
                     Assert.Equal("ON", main.lbState.Text)
                     Assert.Equal(UnitStandIn.Port, main.PortSerial.PortName)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub PortScan_PortThatCannotOpenStaysOff()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 ' OpenSerial is called directly with a name no port has, so the open fails.
                 Private_(main, "OpenSerial", "/dev/ttyUSB-none")
                 Assert.True(Said("통신 포트를 열 수 없습니다."))
                 ' A failed open leaves the state label at OFF.
                 Assert.Equal("OFF", main.lbState.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub BarcodeScan_StartsTheSearchOnceWithAutoMeasureAndEnterWithout()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 ' Both boxes start checked after Login; the steps below rely on that.
                 Assert.True(main.chbUseBarcode.Checked And main.chbAutoMeasure.Checked)
                 ' No setup chosen: each search ends in the code's message.
                 main.txbPVSN.Text = "12345"
                 ' Only one message follows both edits, so the five-character text started no
                 ' search and the twelve-character code started exactly one; with no setup chosen
                 ' that search fails on the setup check.
                 main.txbPVSN.Text = "123456789012"
                 Assert.True(Pump(Function() Said("제품 설정을 선택하지 않았습니다."), 3))
                 ' After the failed search the form writes its failure text back into the scan box
                 ' itself.
                 Assert.Equal("실 패", main.txbPVSN.Text)
                 Wait(1)
                 ' Still one message a second later, so a single scan does not start a second
                 ' search.
                 Assert.Equal(1, Messages.Count)
                 ' Emptying the box, as 초기화 does, is no scan.
                 main.txbPVSN.Text = ""
                 Wait(1)
                 ' Clearing the box adds no message, so an empty text never counts as a scan.
                 Assert.Equal(1, Messages.Count)

                 Dim enter As New KeyEventArgs(Keys.Enter)
                 ' With auto-measure on, Enter starts no search of its own; only the text change
                 ' does.
                 Private_(main.txbPVSN, "OnKeyDown", enter)
                 Wait(0.5)
                 Assert.Equal(1, Messages.Count)

                 main.chbAutoMeasure.Checked = False
                 ' With auto-measure off, the scanned code waits in the box and adds no message
                 ' until Enter is pressed.
                 main.txbPVSN.Text = "123456789012"
                 Wait(0.5)
                 Assert.Equal(1, Messages.Count)
                 Private_(main.txbPVSN, "OnKeyDown", enter)
                 ' Enter is the only trigger here, and it moves the count from 1 to 2.
                 Assert.Equal(2, Messages.Count)

                 main.chbAutoMeasure.Checked = True
                 main.chbUseBarcode.Checked = False
                 ' Unchecking barcode use disables ScanTimer, so the scan below adds nothing even
                 ' though auto-measure is back on.
                 Assert.False(main.ScanTimer.Enabled)
                 main.txbPVSN.Text = "123456789012"
                 Wait(0.5)
                 Assert.Equal(2, Messages.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub Exit_LogsOutSoTheAccountCanLogInAgain()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 main.btnExit.PerformClick()
                 ' Exit disposes the main form and leaves no open forms behind.
                 Assert.True(main.IsDisposed)
                 Assert.True(Application.OpenForms.Count = 0)
                 ' NowState must read 0 for the operator after exit, and the second Login below
                 ' must succeed with the same account.
                 Assert.Equal("0", Sql("SELECT NowState FROM telranorAccountDB.telranorTesterUserIDTbl WHERE UserID = @p0", OperatorID).ToString())
                 Assert.NotNull(Login())
             End Sub)
    End Sub

    <Fact>
    Public Sub Options_TrayAndSerialCheckCountsLoadBack()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 main.btnOption.PerformClick()
                 ' Tray count 5, serial check 12 and recycle mode are saved together and must all
                 ' load back after Restart.
                 main.nudTray.Value = 5
                 main.nudSerialCheck.Value = 12
                 main.rdbRecycle.Checked = True
                 main.btnOpSave.PerformClick()
                 main.btnOpExit.PerformClick()
                 main = Restart(main)
                 Assert.Equal(5D, main.nudTray.Value)
                 Assert.Equal(12D, main.nudSerialCheck.Value)
                 Assert.True(main.rdbRecycle.Checked)
                 ' In recycle mode the recycle panel shows and the max input panel is hidden.
                 Assert.True(main.pnRecycle.Visible)
                 Assert.False(main.pnMaxInput.Visible)
             End Sub)
    End Sub

End Class
