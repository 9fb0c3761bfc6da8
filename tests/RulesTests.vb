Imports MAXIMUM_Product_Program

''' <summary>The rules the registration and recycle jobs rest on, through MainForm's own members.</summary>
Public Class RulesTests

    <Fact>
    Public Sub ParsingData_ReturnsTheFrameParameters()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 For Each frame In {({"[shotconf 120]", "120"}), ({"[settdcnf 40000,120]", "40000,120"}), ({"[dsfwver 1.2.3]", "1.2.3"}),
                                    ({"[wrsconf1 acme,1234567XYZ,AB,82,10]", "acme,1234567XYZ,AB,82,10"}), ({"[unknown 1]", "Else"}),
                                    ({"shotconf 120", "True"}), ({"", "False"})}
                     ' Each frame is put in rxMessage and parsed; a bracketed frame returns the
                     ' text after its command word.
                     SetField(main, "rxMessage", frame(0))
                     ' An unknown command returns Else, unbracketed text returns True and an empty
                     ' frame returns False.
                     Assert.Equal(frame(1), Private_(main, "ParsingData", False))
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub FreqCompare_IsFalseOnlyWhenFrequencyAndPowerBothMatch()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 Dim data As String() = Field(main, "TDData")
                 ' The test sets frequency in entry 5 and power in entry 1 of the array Field
                 ' returns, and FreqCompare is expected to see those values.
                 data(5) = "40000" : data(1) = "120"
                 ' False means both match; a change of 1 in power or 1000 in frequency gives True
                 ' with no message.
                 Assert.False(Private_(main, "FreqCompare", "40000,120"))
                 Assert.True(Private_(main, "FreqCompare", "40000,121"))
                 Assert.True(Private_(main, "FreqCompare", "39000,120"))
                 Assert.Empty(Messages)
                 ' A value without a comma also gives True, but shows the format message.
                 Assert.True(Private_(main, "FreqCompare", "40000"))
                 Assert.True(Said("잘못된 형식의 주파수 값입니다."))
             End Sub)
    End Sub

    <Fact>
    Public Sub DBQueries_ReadANullAsEmptyOrZero()
        OnUi(Sub()
                 ' A NULL scalar reads back as an empty string.
                 Assert.Equal("", DBQueryScalar("SELECT NULL"))
                 ' The reader returns the column count, 2, and sqlDataQuery holds 0 for the NULL
                 ' date and a DateTime for the second column.
                 Assert.Equal(2, DBQueryReader("SELECT CAST(NULL AS DATE), DATE('2026-12-16')"))
                 Assert.Equal(New Object() {"0", New DateTime(2026, 12, 16)}, sqlDataQuery)
                 Assert.Empty(Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub RunTimer_TestStepRule()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 main.ckbAutoFunc.Checked = False
                 ' A valid ten-character TD number, so only the step decides the result.
                 main.txbTDNum.Text = "TD00000001"
                 Dim data As String() = Field(main, "TDData")
                 ' Allowed steps go on to the unit, whose port is closed here: 입력 실패.
                 For Each rule In {({"3", "23", "입력 실패"}), ({"3", "41", "입력 실패"}), ({"6", "21", "입력 실패"}), ({"6", "25", "입력 실패"}),
                                   ({"3", "21", "공정 순서 불량"}), ({"3", "", "공정 순서 불량"}), ({"3", "31", "중복 처리"}), ({"6", "33", "중복 처리"})}
                     ' Each rule is model code, step and result: model 3 allows steps 23 and 41,
                     ' model 6 allows 21 and 25; an allowed step reaches the closed port and fails
                     ' there.
                     SetField(main, "ModelCode", rule(0))
                     data(0) = rule(1)
                     Private_(main, "RunTimer_Tick", main, EventArgs.Empty)
                     ' Step 21 or an empty step under model 3 is an order fault; 31 under model 3
                     ' and 33 under model 6 are duplicates.
                     Assert.Equal(rule(2), main.txbPVSN.Text)
                 Next
                 main.txbTDNum.Text = "TD0001"
                 ' A six-character TD number stops the tick with its message.
                 Private_(main, "RunTimer_Tick", main, EventArgs.Empty)
                 Assert.True(Said("잘못된 TD 번호가 입력되어 있습니다."))
             End Sub)
    End Sub

    <Fact>
    Public Sub TodayCount_CountsPerModelAndRecycleOnlyOnSuccess()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 ' Reads today's counters in order: total, max OK/NG, alto OK/NG, effect OK/NG,
                 ' recycle.
                 Dim count = Function() Sql("SELECT CONCAT_WS('/', PD1_InfoTotalCnt, PD1_InfoMaxOk, PD1_InfoMaxNg, PD1_InfoAltoOk, PD1_InfoAltoNg, PD1_InfoEffectOk, PD1_InfoEffectNg, PD1_RecycleCnt) FROM telranorTesterDB.telranorMES_PD1Tbl WHERE PD1_Date = CURDATE()")
                 SetField(main, "ModelCode", "5")
                 ' False means the count was written; model 5 success adds to total and alto OK,
                 ' giving 1/0/0/1.
                 Assert.False(Private_(main, "TodayCountSet", True))
                 Assert.Equal("1/0/0/1/0/0/0/0", count())
                 SetField(main, "ModelCode", "6")
                 ' Model 6 failure adds to total and effect NG, giving 2/0/0/1/0/0/1/0.
                 Assert.False(Private_(main, "TodayCountSet", False))
                 Assert.Equal("2/0/0/1/0/0/1/0", count())
                 ' A TD that failed before (step 30) and now passes moves from NG to OK.
                 DirectCast(Field(main, "TDData"), String())(0) = "30"
                 ' With step 30 a model 6 success adds 1 to total and effect OK and takes 1 from
                 ' effect NG: 3/0/0/1/0/1/0/0.
                 Assert.False(Private_(main, "TodayCountSet", True))
                 Assert.Equal("3/0/0/1/0/1/0/0", count())
                 ' The boxes show the total 3 with model 6's OK and NG, 1 and 0.
                 Assert.Equal({"3", "1", "0"}, {main.txbAllCount.Text, main.txbSucCount.Text, main.txbFailCount.Text})
                 SetField(main, "ModelCode", "9")
                 ' Model 9 has no counter, so the method returns True with its message and the
                 ' counts stay as they were.
                 Assert.True(Private_(main, "TodayCountSet", True))
                 Assert.True(Said("수량 카운터 잘못된 경로입니다."))

                 main.rdbRecycle.Checked = True
                 ' In recycle mode a failure counts nothing; a success adds 1 to recycle and to
                 ' the day box.
                 Assert.False(Private_(main, "TodayCountSet", False))
                 Assert.False(Private_(main, "TodayCountSet", True))
                 Assert.Equal("3/0/0/1/0/1/0/1", count())
                 Assert.Equal("1", main.txbDayCount.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub TestStepParsing_NamesEachStep()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 Dim data As String() = Field(main, "TDData")
                 For Each pair In {({"11", "TD 검사 합격"}), ({"15", "재사용 TD"}), ({"23", "파형검사 합격"}), ({"30", "정보 입력 불합격"}),
                                   ({"31", "양산 합격"}), ({"32", "양산 합격"}), ({"41", "반품 진행"}), ({"20", "NULL"}), ({"", "NULL"})}
                     ' Steps 31 and 32 share one name; 20 and an empty step both give NULL.
                     data(0) = pair(0)
                     Assert.Equal(pair(1), Private_(main, "TestStepParsing"))
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub TrayQueries_ListEachTrayOfTheCount()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 main.nudTray.Value = 5
                 ' With five trays the SELECT lists Tray1 to Tray5 number and state pairs, and
                 ' year 26 and month 5 are compared as quoted text.
                 Private_(main, "BeforeTrayDBCmd", CShort(26), CShort(5))
                 Assert.StartsWith("SELECT Tray1Num,Tray1State,Tray2Num,Tray2State,Tray3Num,Tray3State,Tray4Num,Tray4State,Tray5Num,Tray5State FROM ", CStr(Field(main, "DBCmd")))
                 Assert.EndsWith("AND CreateYear = '26' AND CreateMonth = '5'", CStr(Field(main, "DBCmd")))
                 ' Tray end sets the state of every tray of the count to 1.
                 Private_(main, "TrayEndUpdate", CShort(26), CShort(5))
                 Assert.StartsWith("UPDATE telranorTesterDB.telranorInfoRegStateTbl SET Tray1State = '1',Tray2State = '1',Tray3State = '1',Tray4State = '1',Tray5State = '1' WHERE ", CStr(Field(main, "DBCmd")))
             End Sub)
    End Sub

    <Fact>
    Public Sub BeforeTrayState_IsTrueWhileANumberedTrayIsUnfinished()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 For Each trays In {({New Integer(,) {{110001, 110002}, {1, 0}}, True}), ({New Integer(,) {{110001, 110002}, {1, 1}}, False}),
                                    ({New Integer(,) {{0, 110002}, {0, 0}}, False})}
                     ' Row 0 holds the tray numbers and row 1 their states.
                     SetField(main, "TrayData", trays(0))
                     ' 110002 with state 0 gives True and all done gives False; with 0 as the
                     ' first number the result is False even though the second tray's state is 0.
                     Assert.Equal(trays(1), Private_(main, "BeforeTrayState"))
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub MAXResultSetting_NumbersTheTraysFromTheFirstSerial()
        OnUi(Sub()
                 SaveSetups("Line A|MAX|SET|82|10|WHITE|1")
                 Dim main As MainForm = Login()
                 main.cboPDInfo.SelectedIndex = 0
                 main.nudTray.Value = 5
                 Dim year As Short = Format(Now, "yy"), month As Short = Format(Now, "MM")
                 ' Both return False when they succeed.
                 Assert.False(Private_(main, "NewInfoRegData", year, month))
                 ' Starting at 120007 with five trays numbers trays 1 to 5 as 120007 to 120011,
                 ' leaves tray 6 at 0, and sets MaxNum to 120007 + 5 - 1 = 120011.
                 Assert.False(Private_(main, "MAXResultSetting", "120007", year, month))
                 Assert.Equal("120007/120008/120011/0/120011", Sql("SELECT CONCAT_WS('/', Tray1Num, Tray2Num, Tray5Num, Tray6Num, MaxNum) FROM telranorTesterDB.telranorInfoRegStateTbl"))
             End Sub)
    End Sub

End Class
