Imports MAXIMUM_Product_Program

Public Class ProductInputTests

    ''' <summary>
    ''' Saves the setup line, a config naming the unit's port, and the printers before Login, then
    ''' picks the first setup and sets auto mode; alto goes into the config's fourth argument.
    ''' </summary>
    Private Function Station(setup As String, Optional alto As Boolean = False, Optional auto As Boolean = False) As MainForm
        SaveSetups(setup)
        ' The last argument 5 matches the five-number tray range the auto test expects.
        SaveConfig("ACME", UnitStandIn.Port, 0, alto, 5)
        SavePrinters()
        Dim main As MainForm = Login()
        ' Without a chosen setup every search fails on the setup check.
        main.cboPDInfo.SelectedIndex = 0
        main.ckbAutoFunc.Checked = auto
        Return main
    End Function

    <Fact>
    Public Sub Manual_RegistersTwoUnitsPrintsTheirLabelsAndCountsThem()
        OnUi(Sub()
                 Dim log As String = NewPrintLog()
                 ' Arguments are TD number, test step, frequency and power; step 23 is one the
                 ' registration accepts.
                 AddTD("TD00000001", "23", "40000", "120")
                 AddTD("TD00000002", "27", "41000", "130")
                 ' This unit reports the first TD with the same frequency and power, and firmware
                 ' 1.2.3.
                 Using unit As New UnitStandIn("--td", "TD00000001", "--freq", "40000", "--power", "120", "--fw", "1.2.3")
                     Dim main As MainForm = Station("Line A|MAX|SET|82|10|WHITE|1")
                     Assert.Equal("ON", main.lbState.Text)
                     ' Search returns the result text the form writes for this product code.
                     Assert.Equal("입력 완료", Search(main, "AB1234XYZ567"))
                     Assert.Equal("1.2.3", main.txbPDVersion.Text)
                     ' Waits for the three label lines before the unit is disposed.
                     Pump(Function() Printed(log).Length = 3, 10)
                 End Using
                 ' The row's step moves from 23 to 31, and Ct_Model, Ct_Type, Ct_Abroad and
                 ' Ct_Agency come from the setup line MAX|SET|82|10; for AB1234XYZ567 the Ct_SN is
                 ' 567 then XYZ.
                 Dim first As String = Sql("SELECT CONCAT_WS('/', TestStep, Product_SN, Ct_SN, Ct_Model, Ct_Type, Ct_Abroad, Ct_Agency, Ct_Manufacture_Name, Ct_Max_ShotCnt) FROM telranorTesterDB.telranorCartridgeTbl WHERE PV_SN = 'TD00000001'")
                 ' Ct_SN is characters 10 to 12 of the code, then 7 to 9.
                 Assert.Equal("31/AB1234XYZ567/567XYZ/MAX/SET/82/10/ACME/0", first)

                 Using unit As New UnitStandIn("--td", "TD00000002", "--freq", "41000", "--power", "130")
                     ' The second unit reuses the same port name, so OpenSerial is called directly
                     ' to attach the new form to it.
                     Dim main As MainForm = OpenMainForm()
                     Private_(main, "OpenSerial", UnitStandIn.Port)
                     Assert.Equal("입력 완료", Search(main, "AB1234QRS890"))
                     ' Counts of 2, 2 and 0 span both forms, matching the day row the second query
                     ' reads.
                     Assert.Equal({"2", "2", "0"}, {main.txbAllCount.Text, main.txbSucCount.Text, main.txbFailCount.Text})
                     Assert.Equal(2, main.dgvNowReg.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                     ' The newest registration is row 0 of the grid.
                     Assert.Equal("AB1234QRS890", main.dgvNowReg.Rows(0).Cells(0).Value)
                 End Using
                 Assert.Equal("2/2/0", Sql("SELECT CONCAT_WS('/', PD1_InfoTotalCnt, PD1_InfoMaxOk, PD1_InfoMaxNg) FROM telranorTesterDB.telranorMES_PD1Tbl WHERE PD1_Date = CURDATE()"))
                 Pump(Function() Printed(log).Length = 6, 10)
                 ' Joining the messages turns any message into a failure that shows its text.
                 Assert.Equal("", String.Join(" / ", Messages))
                 Assert.Equal(6, Printed(log).Length)
                 Dim box As String = Path.Combine(Labels, "Box.lbx")
                 ' One of the six lines is a box label carrying AB1234XYZ567 in both of its
                 ' fields.
                 Assert.Contains("printer=BoxPrinter" & vbTab & "template=" & box & vbTab & "BoxCode=AB1234XYZ567" & vbTab & "BoxText=AB1234XYZ567" & vbTab & "copies=1", Printed(log))
             End Sub)
    End Sub

    <Fact>
    Public Sub Auto_TakesTheTrayNumbersOneAfterTheOther()
        OnUi(Sub()
                 AddTD("TD00000001", "23", "40000", "120")
                 AddTD("TD00000002", "23", "40000", "120")
                 Using unit As New UnitStandIn("--td", "TD00000001")
                     ' In auto mode the scanned text is the start code, not a product code.
                     Dim main As MainForm = Station("Line A|MAX|SET|82|10|WHITE|1", auto:=True)
                     main.ckbPrintUse.Checked = False
                     Assert.Equal("입력 완료", Search(main, "[START]"))
                     ' Five trays from the config give the range 110001 to 110005, and the unit
                     ' takes the first number.
                     Assert.Equal("110001", main.txbTrayMin.Text)
                     Assert.Equal("110005", main.txbTrayMax.Text)
                     Assert.Equal("110001", main.txbPDNum.Text)
                 End Using
                 ' The tray number becomes the Product_SN, and tray 1 is marked done while tray 2
                 ' stays 0.
                 Assert.Equal("110001", Sql("SELECT Product_SN FROM telranorTesterDB.telranorCartridgeTbl WHERE PV_SN = 'TD00000001'"))
                 Assert.Equal("1/0", Sql("SELECT CONCAT_WS('/', Tray1State, Tray2State) FROM telranorTesterDB.telranorInfoRegStateTbl WHERE UserID = @p0", OperatorID))

                 Using unit As New UnitStandIn("--td", "TD00000002")
                     Dim main As MainForm = OpenMainForm()
                     Private_(main, "OpenSerial", UnitStandIn.Port)
                     Assert.Equal("입력 완료", Search(main, "[START]"))
                     ' The next unit takes 110002, one after the last tray used.
                     Assert.Equal("110002", Sql("SELECT Product_SN FROM telranorTesterDB.telranorCartridgeTbl WHERE PV_SN = 'TD00000002'"))
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub Alto_InsertsTheUnitIntoTheNonTDTable()
        OnUi(Sub()
                 Using unit As New UnitStandIn()
                     ' The alto flag in the config ticks ckbOpAlto at Login.
                     Dim main As MainForm = Station("Alto line|ALTO|CART|82|10|BLACK|2", alto:=True)
                     main.ckbPrintUse.Checked = False
                     Assert.True(main.ckbOpAlto.Checked)
                     Assert.Equal("입력 완료", Search(main, "CD5678ABC123"))
                 End Using
                 ' Alto units go to the non-TD table; for CD5678ABC123 the Ct_SN is 123 then ABC.
                 Assert.Equal("31/CD5678ABC123/123ABC/ALTO/CART", Sql("SELECT CONCAT_WS('/', TestStep, Product_SN, Ct_SN, Ct_Model, Ct_Type) FROM telranorTesterDB.telranorNonTDTbl"))
                 ' Total, alto OK and alto NG read 1, 1 and 0.
                 Assert.Equal("1/1/0", Sql("SELECT CONCAT_WS('/', PD1_InfoTotalCnt, PD1_InfoAltoOk, PD1_InfoAltoNg) FROM telranorTesterDB.telranorMES_PD1Tbl"))
             End Sub)
    End Sub

    <Fact>
    Public Sub Reprint_ARegisteredCodeOpensRePrintFormAndPrintsEachLabel()
        OnUi(Sub()
                 Dim log As String = NewPrintLog()
                 AddTD("TD00000001", "31", "40000", "120")
                 ' The table holds only this TD, so the unconditional UPDATE marks it as already
                 ' registered under this code.
                 Sql("UPDATE telranorTesterDB.telranorCartridgeTbl SET Product_SN = 'AB1234XYZ567'")
                 Using unit As New UnitStandIn()
                     Dim main As MainForm = Station("Line A|MAX|SET|82|10|WHITE|1")
                     ' Set before Search: when RePrintForm shows, each print button is clicked and
                     ' the test waits for a new line or a message, then exits the form.
                     WhenShown(Of RePrintForm)(Sub(form)
                                                   For Each button In {form.btnPrBox, form.btnPrWar, form.btnPrSer}
                                                       Dim before As Integer = Printed(log).Length
                                                       button.PerformClick()
                                                       Pump(Function() Printed(log).Length > before Or Messages.Count > 0, 10)
                                                   Next
                                                   form.btnPrExit.PerformClick()
                                               End Sub)
                     Assert.Equal("재인쇄 완료", Search(main, "AB1234XYZ567"))
                 End Using
                 Dim lines As String() = Printed(log)
                 ' Three lines, one per reprint button.
                 Assert.Equal(3, lines.Length)
                 Assert.Contains(lines, Function(l) l.StartsWith("printer=BoxPrinter"))
                 Assert.Contains(lines, Function(l) l.StartsWith("printer=WarrantyPrinter") And l.Contains("WarText=AB1234XYZ567"))
                 Assert.Contains(lines, Function(l) l.StartsWith("printer=ProductPrinter") And l.Contains("ProdDate=" & Format(Now, "yyyy.MM")))
                 ' After the reprint every active label prints again.
                 Assert.Equal({True, True, True}, PrintActive)
             End Sub)
    End Sub

    <Fact>
    Public Sub Errors_InputChecksBeforeTheUnitIsAsked()
        OnUi(Sub()
                 Dim main As MainForm = Station("Line A|MAX|SET|82|10|WHITE|1")
                 ' The config names the port, but it is not opened, so the search fails on the
                 ' port check before the code is read.
                 Assert.Equal("실 패", Search(main, "AB1234XYZ567"))
                 Assert.True(Said("통신 포트를 설정하지 않았습니다."))
                 Using unit As New UnitStandIn()
                     Private_(main, "OpenSerial", UnitStandIn.Port)
                     ' A six-character code is rejected before the unit is asked.
                     Assert.Equal("실 패", Search(main, "AB1234"))
                     Assert.True(Said("잘못된 제품 코드입니다."))
                     main.ckbAutoFunc.Checked = True
                     ' In auto mode a product code fails the start code check.
                     Assert.Equal("실 패", Search(main, "AB1234XYZ567"))
                     Assert.True(Said("잘못된 시작 코드입니다."))
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub Errors_DataFaultsFailAndRaiseTodaysFailCount()
        OnUi(Sub()
                 AddTD("TD00000015", "15", "40000", "120")
                 AddTD("TD00000031", "31", "40000", "120")
                 AddTD("TD0000FREQ", "23", "41000", "120")
                 AddTD("TD00000FW0", "23", "40000", "120")
                 Dim main As MainForm = Station("Line A|MAX|SET|82|10|WHITE|1")
                 main.ckbPrintUse.Checked = False
                 ' Each pair is a TD the unit reports and the result text: TD00000404 was never
                 ' added, TD00000015 is at step 15 and TD00000031 is already at step 31.
                 For Each fault In {({"TD00000404", "데이터 에러"}), ({"TD00000015", "공정 순서 불량"}), ({"TD00000031", "중복 처리"})}
                     Using unit As New UnitStandIn("--td", fault(0))
                         ' Each case gets a new unit, so the port is reopened every time.
                         Private_(main, "OpenSerial", UnitStandIn.Port)
                         Assert.Equal(fault(1), Search(main, "AB1234XYZ567"))
                     End Using
                 Next
                 ' A unit whose frequency differs from the TD's is given the TD's values and registers.
                 Using unit As New UnitStandIn("--td", "TD0000FREQ", "--freq", "40000")
                     Private_(main, "OpenSerial", UnitStandIn.Port)
                     Assert.Equal("입력 완료", Search(main, "AB1234XYZ567"))
                 End Using
                 ' The TD still reaches step 31 after its frequency mismatch.
                 Assert.Equal("31", Sql("SELECT TestStep FROM telranorTesterDB.telranorCartridgeTbl WHERE PV_SN = 'TD0000FREQ'"))
                 ' A firmware version without a dot is a data fault: counted, and the TD set to step
                 ' 30, from which a good unit registers and takes the failure back.
                 Using unit As New UnitStandIn("--td", "TD00000FW0", "--fw", "100")
                     Private_(main, "OpenSerial", UnitStandIn.Port)
                     ' Firmware 100 has no dot, so this registration fails.
                     Assert.Equal("입력 실패", Search(main, "AB1234XYZ568"))
                 End Using
                 Assert.Equal("30", Sql("SELECT TestStep FROM telranorTesterDB.telranorCartridgeTbl WHERE PV_SN = 'TD00000FW0'"))
                 ' Two counted failures so far: the unknown TD and the firmware fault; the step
                 ' faults added none.
                 Assert.Equal("2", main.txbFailCount.Text)
                 Using unit As New UnitStandIn("--td", "TD00000FW0")
                     Private_(main, "OpenSerial", UnitStandIn.Port)
                     Assert.Equal("입력 완료", Search(main, "AB1234XYZ568"))
                 End Using
                 ' The step checks fail without counting; the data faults count.
                 Assert.Equal("4/2/1", Sql("SELECT CONCAT_WS('/', PD1_InfoTotalCnt, PD1_InfoMaxOk, PD1_InfoMaxNg) FROM telranorTesterDB.telranorMES_PD1Tbl"))
                 ' Registering the step 30 TD takes one failure back, leaving 1; the day row reads
                 ' total 4 (unknown TD, FREQ, both FW tries), OK 2 and NG 1.
                 Assert.Equal("1", main.txbFailCount.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Errors_AUnitThatDoesNotAnswerTimesOut()
        OnUi(Sub()
                 Using unit As New UnitStandIn("--silent")
                     Dim main As MainForm = Station("Line A|MAX|SET|82|10|WHITE|1")
                     ' A unit started with --silent sends no answer, and Search gets 60 so the
                     ' time-out result has room to appear.
                     Assert.Equal("시간 초과", Search(main, "AB1234XYZ567", 60))
                 End Using
             End Sub)
    End Sub

End Class
