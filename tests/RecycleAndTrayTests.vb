Imports MAXIMUM_Product_Program

Public Class RecycleAndTrayTests

    ''' <summary>
    ''' Inserts one row keyed by the serial into each of the two test tables.
    ''' </summary>
    Private Shared Sub AddTestRows(serial As String)
        For Each table In {"telranorHFTestTbl", "telranorRFTestTbl"}
            Sql("INSERT INTO telranorTesterDB." & table & " (PV_SN) VALUES (@p0)", serial)
        Next
    End Sub

    <Fact>
    Public Sub Recycle_DeletesTheTestRowsAndReturnsTheTDToStep15()
        OnUi(Sub()
                 AddTD("TD00000031", "31", "40000", "120")
                 ' Only TD00000031 exists when this unconditional UPDATE runs, so only it gets
                 ' product data.
                 Sql("UPDATE telranorTesterDB.telranorCartridgeTbl SET Product_SN = 'AB1234XYZ567', Ct_SN = '567XYZ', Ct_Manufacture_Year = 26")
                 AddTD("TD00000023", "23", "40000", "120")
                 AddTD("TD00000015", "15", "40000", "120")
                 AddTestRows("TD00000031")
                 AddTestRows("TD00000023")
                 ' Today's recycle count starts at 2.
                 Sql("INSERT INTO telranorTesterDB.telranorMES_PD1Tbl (PD1_Date, PD1_RecycleCnt) VALUES (CURDATE(), 2)")
                 SaveConfig("ACME", "", 0, False)
                 Dim main As MainForm = Login()
                 ' Recycle mode shows its panel and loads today's count of 2.
                 main.rdbRecycle.PerformClick()
                 Assert.True(main.pnRecycle.Visible)
                 Assert.Equal("2", main.txbDayCount.Text)
                 main.ckbAutoFunc.Checked = False

                 ' A manual lookup fills the recycle boxes with the step name in green, the serial
                 ' and the frequency.
                 Assert.Equal("성 공", Search(main, "TD00000031"))
                 Assert.Equal("양산 합격", main.txbReOrder.Text)
                 Assert.Equal(Color.Green, main.txbReOrder.BackColor)
                 Assert.Equal("TD00000031", main.txbReSerial.Text)
                 Assert.Equal("40000", main.txbReFreq.Text)
                 ' Deleting raises the day count from 2 to 3.
                 main.btnReDel.PerformClick()
                 Assert.Equal("삭제 성공", main.txbPVSN.Text)
                 Assert.Equal("3", main.txbDayCount.Text)
                 ' The TD goes back to step 15, Product_SN and Ct_SN are cleared, and the old step
                 ' 31 and today's date are recorded as the delete data.
                 Assert.Equal("15///31/" & Format(Now, "yyyy-MM-dd"), Sql("SELECT CONCAT_WS('/', TestStep, IFNULL(Product_SN, ''), IFNULL(Ct_SN, ''), Delete_TestStep, Delete_Date) FROM telranorTesterDB.telranorCartridgeTbl WHERE PV_SN = 'TD00000031'"))
                 Assert.Equal("0", Sql("SELECT COUNT(*) FROM telranorTesterDB.telranorHFTestTbl WHERE PV_SN = 'TD00000031'").ToString())
                 Assert.Equal("0", Sql("SELECT COUNT(*) FROM telranorTesterDB.telranorRFTestTbl WHERE PV_SN = 'TD00000031'").ToString())
                 ' Only the HF row of TD00000023 remains, so the delete touched only this TD's
                 ' test rows.
                 Assert.Equal("1", Sql("SELECT COUNT(*) FROM telranorTesterDB.telranorHFTestTbl").ToString())

                 ' 자동삭제: the delete follows the lookup; a TD already at 15 is not counted again.
                 main.ckbAutoFunc.Checked = True
                 Assert.Equal("삭제 성공", Search(main, "TD00000023"))
                 Assert.Equal("삭제 성공", Search(main, "TD00000015"))
                 ' TD00000023 moves the count from 3 to 4; TD00000015 adds nothing, in the form
                 ' and in the table alike.
                 Assert.Equal("4", main.txbDayCount.Text)
                 Assert.Equal("4", Sql("SELECT PD1_RecycleCnt FROM telranorTesterDB.telranorMES_PD1Tbl").ToString())

                 ' A short TD number and a missing TD both fail, each with its own message.
                 Assert.Equal("실 패", Search(main, "TD0001"))
                 Assert.True(Said("잘못된 TD 번호입니다."))
                 Assert.Equal("실 패", Search(main, "TD00000404"))
                 Assert.True(Said("TD 데이터가 존재하지 않습니다."))
                 ' With nothing looked up, delete only shows its message.
                 main.btnReDel.PerformClick()
                 Assert.True(Said("삭제할 데이터가 존재하지 않습니다."))
             End Sub)
    End Sub

    <Fact>
    Public Sub TrayEnd_FinishesTheMonthsTrayAndManagerModeStartsANewOne()
        OnUi(Sub()
                 SaveSetups("Line A|MAX|SET|82|10|WHITE|1")
                 SaveConfig("ACME", "", 0, False, 5)
                 Dim main As MainForm = Login()
                 main.cboPDInfo.SelectedIndex = 0
                 ' Manager mode shows the tray setting button and the text box.
                 main.ckbManager.Checked = True
                 Assert.True(main.btnTraySetting.Visible And main.RichTextBox1.Visible)
                 main.btnTraySetting.PerformClick()
                 ' With five trays the first month range is 110001 to 110005, starting at 110001.
                 Assert.Equal({"110001", "110005", "110001"}, {main.txbTrayMin.Text, main.txbTrayMax.Text, main.txbNowNum.Text})

                 main.ckbAutoFunc.Checked = True
                 ' Tray end marks every tray of the range done, here checked on trays 1, 3 and 5.
                 main.btnTrayEnd.PerformClick()
                 Assert.Equal("1/1/1", Sql("SELECT CONCAT_WS('/', Tray1State, Tray3State, Tray5State) FROM telranorTesterDB.telranorInfoRegStateTbl"))
                 main.btnTraySetting.PerformClick()
                 ' The next range starts after the finished one: 110006 to 110010.
                 Assert.Equal({"110006", "110010", "110006"}, {main.txbTrayMin.Text, main.txbTrayMax.Text, main.txbNowNum.Text})
             End Sub)
    End Sub

    <Fact>
    Public Sub Reset_ClearsTheStepsAndReloadsTodaysCounts()
        OnUi(Sub()
                 SaveSetups("Line A|MAX|SET|82|10|WHITE|4")
                 Sql("INSERT INTO telranorTesterDB.telranorMES_PD1Tbl (PD1_Date, PD1_InfoTotalCnt, PD1_InfoMaxOk, PD1_InfoMaxNg) VALUES (CURDATE(), 7, 5, 2)")
                 Dim main As MainForm = Login()
                 main.cboPDInfo.SelectedIndex = 0
                 ' Fills the step and scan boxes so the reset has something to clear.
                 main.txbTDStep.Text = "양산 합격"
                 main.txbPVSN.Text = "AB12"
                 main.btnReset.PerformClick()
                 Assert.Equal("대기", main.txbTDStep.Text)
                 Assert.Equal("", main.txbPVSN.Text)
                 ' The setup line's last field, 4, shows as the product number after the reset.
                 Assert.Equal("4", main.txbPDNum.Text)
                 ' Counts reload from today's row: 7, 5 and 2.
                 Assert.Equal({"7", "5", "2"}, {main.txbAllCount.Text, main.txbSucCount.Text, main.txbFailCount.Text})
             End Sub)
    End Sub

    <Fact>
    Public Sub TestServer_SendsARegistrationToTheTestDatabase()
        OnUi(Sub()
                 ' The fifth argument puts this TD into the server database.
                 AddTD("TD00000001", "23", "40000", "120", "telranorTesterServerDB")
                 SaveSetups("Line A|MAX|SET|82|10|WHITE|1")
                 SaveConfig("ACME", UnitStandIn.Port, 0, False)
                 Using unit As New UnitStandIn("--td", "TD00000001")
                     Dim main As MainForm = Login()
                     main.cboPDInfo.SelectedIndex = 0
                     main.ckbAutoFunc.Checked = False
                     main.ckbPrintUse.Checked = False
                     ' The server box sends the registration to the server database; it is
                     ' unchecked again so ApplyCartDB can be checked below.
                     main.ckbDBServer.Checked = True
                     Assert.Equal("입력 완료", Search(main, "AB1234XYZ567"))
                     main.ckbDBServer.Checked = False
                 End Using
                 Assert.Equal("31", Sql("SELECT TestStep FROM telranorTesterServerDB.telranorCartridgeTbl WHERE Product_SN = 'AB1234XYZ567'"))
                 Assert.Equal("1", Sql("SELECT PD1_InfoMaxOk FROM telranorTesterServerDB.telranorMES_PD1Tbl").ToString())
                 ' Nothing was counted in the local day table.
                 Assert.Equal("0", Sql("SELECT COUNT(*) FROM telranorTesterDB.telranorMES_PD1Tbl").ToString())
                 ' Unchecking the box points ApplyCartDB back at the local cartridge table.
                 Assert.Equal("telranorTesterDB.telranorCartridgeTbl", ApplyCartDB)
             End Sub)
    End Sub

End Class
