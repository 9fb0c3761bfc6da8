' Runs the product-input workflow. A scanned product code or start marker is checked first. A
' background thread then polls the connected unit once a second by marshalling ThreadFunc onto the
' UI thread, and when ThreadFunc has read and shown the unit's data it enables RunTimer, whose
' tick does the checks, writes and database registration. ThreadSwitch is the hand-off flag shared
' by ThreadPlay, ThreadFunc and RunTimer_Tick. Unit commands are bracketed text lines sent with
' SendData and answered through PollingReceiveData. SQL is built as strings with values passed
' through SqlString, and most writes are confirmed by reading TestStep back.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point for one input: it checks the preconditions, then either reprints or starts the
    ''' polling thread. Each check that fails jumps to ProdErr, which shows the failure status and
    ''' leaves no thread running.
    ''' </summary>
    Private Sub ProdInputFunc(sender As Object, e As EventArgs, SearchData As String)
        ' Both resets must run before anything else: ValueReset sets ThreadSwitch to True, and the
        ' polling loop started below depends on that.
        StepReset()
        ValueReset()

        If (cboPDInfo.SelectedIndex = -1) Then
            MsgBox("제품 설정을 선택하지 않았습니다. 선택하여 주십시오.", MsgBoxStyle.Exclamation)
            GoTo ProdErr
        End If

        If (Not PortSerial.IsOpen) Then
            MsgBox("통신 포트를 설정하지 않았습니다. 연결하여 주십시오.", MsgBoxStyle.Exclamation)
            GoTo ProdErr
        End If

        ' In auto mode SearchData has to be the literal start marker, and the serial comes from
        ' the tray setup. In manual mode SearchData is the 12-character product serial itself.
        If (ckbAutoFunc.Checked) Then
            If (Not SearchData = "[START]") Then
                MsgBox("잘못된 시작 코드입니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                GoTo ProdErr
            End If
            TraySerialSetting()
        Else
            If (Not SearchData.Length = 12) Then
                MsgBox("잘못된 제품 코드입니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                GoTo ProdErr
            End If
            txbPDNum.Text = SearchData
            SerialNum = SearchData

            ' A serial that already exists in the cart table and whose stored TestStep is "31" is
            ' only reprinted. An existing serial with any other step falls through and is
            ' processed again like a new one.
            If (Not CreateSerialCompare(SerialNum)) Then
                If (RePrintCheck()) Then
                    Print_Activate()
                    Dim PrintForm As New RePrintForm
                    PrintForm.Visible = False
                    PrintForm.ShowDialog()
                    ' RePrintForm leaves one label active; the next registration prints them all again.
                    Print_Activate()
                    GoTo ProdFin
                End If
            End If
        End If

        ' The polling thread is a background thread, so it does not keep the process alive.
        ' ThreadStop, set elsewhere, ends its loop early.
        RunStateFunc("제품 연결 대기", Color.Orange)
        ThreadStop = False
        Runthread = New Threading.Thread(AddressOf ThreadPlay)
        Runthread.IsBackground = True
        Runthread.Start()
        Exit Sub

ProdErr:
        RunStateFunc("실 패", Color.Red)
        Exit Sub

ProdFin:
        RunStateFunc("재인쇄 완료", Color.Green)
    End Sub

    ''' <summary>
    ''' Returns True only when the stored TestStep for SerialNum is exactly "31". The table queried
    ''' depends on TDUseCompare.
    ''' </summary>
    Private Function RePrintCheck() As Boolean
        If (TDUseCompare) Then
            DBCmd = "SELECT TestStep FROM " & ApplyCartDB & " WHERE Product_SN = '" & SqlString(SerialNum) & "'"
        Else
            DBCmd = "SELECT TestStep FROM " & ApplyNonTDDB & " WHERE Product_SN = '" & SqlString(SerialNum) & "'"
        End If
        Dim TurnData As String = DBQueryScalar(DBCmd)

        ' DBQueryScalar returns the string "False" when the query fails; this is treated as "no
        ' reprint", the same as any step other than "31".
        If TurnData = "False" Then
            Return False
        End If

        If TurnData = "31" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Clears the per-input state. ThreadSwitch = True keeps RunTimer_Tick idle until ThreadFunc
    ''' finishes. ErrorData = False means a failure is counted only when this input's own checks
    ''' flag it.
    ''' </summary>
    Private Sub ValueReset()
        ProdCode = String.Empty
        SerialNum = String.Empty
        ThreadSwitch = True
        ErrorData = False
    End Sub

    ''' <summary>
    ''' Polls at most ten times. CheckCount is tested before each Invoke, so ThreadFunc runs for
    ''' counts 0 to 9, and the timeout fires on the eleventh pass, about ten seconds after the
    ''' start.
    ''' </summary>
    Private Sub ThreadPlay()
        Dim CheckCount As Short = 0
        Dim TimeOverCheck As Boolean = False
        SerialDelegateFunc = AddressOf ThreadFunc

        ' ThreadFunc clears ThreadSwitch once it has handled a reply. The While condition then
        ' ends the loop before CheckCount is tested, so a success on the tenth call is not
        ' reported as a timeout.
        While ThreadSwitch
            If ThreadStop Then
                ThreadSwitch = False
                Exit While
            End If

            If CheckCount = 10 Then
                ThreadSwitch = False
                TimeOverCheck = True
                Exit While
            End If
            ' Invoke runs ThreadFunc on the UI thread and blocks until it returns, so the form
            ' controls it touches are updated safely and the one-second sleep starts only after
            ' each attempt.
            Invoke(SerialDelegateFunc)
            Threading.Thread.Sleep(1000)
            CheckCount += 1
        End While

        If TimeOverCheck Then
            SerialDelegateFunc = AddressOf ThreadStateFunc
            Invoke(SerialDelegateFunc)
        End If
    End Sub

    Private Sub ThreadStateFunc()
        RunStateFunc("시간 초과", Color.Red)
    End Sub

    ''' <summary>
    ''' Reads the unit's identity and fills the TD text boxes. Each path that leaves through
    ''' ThreadFin clears ThreadSwitch and stops polling. Only the success path enables RunTimer.
    ''' </summary>
    Private Sub ThreadFunc()
        Dim ReturnPoint As String
        Dim TDSerial As String

        Select Case NowMode
            Case ModeList.Prod_Input
                ReturnPoint = ShotSearch()
                ' A non-numeric shot reply exits without reaching ThreadFin, so ThreadSwitch stays
                ' True and ThreadPlay tries again a second later. The same happens when NowMode is
                ' not Prod_Input, which ends in the timeout.
                If Not IsNumeric(ReturnPoint) Then Exit Sub
                ' With ckbOpAlto checked, no TD serial is read from the unit; the typed txbTDNum
                ' value is used instead.
                If Not ckbOpAlto.Checked Then
                    TDSerial = TDCodeSearch()

                    ' TDCodeSearch returns "1" for a send failure, which is a communication error
                    ' and is not counted. It returns "0" for a reply of the wrong length, which is
                    ' a data error and is counted.
                    If TDSerial = "1" Then
                        MsgBox("제품과의 연결이 올바르지 않습니다. 다시 시도하여 주십시오.", MsgBoxStyle.Critical)
                        GoTo ThreadErr
                    End If

                    If TDSerial = "0" Then
                        MsgBox("TD 시리얼 번호가 존재하지 않습니다. TD 시리얼 번호를 등록하여 주십시오.", MsgBoxStyle.Critical)
                        ErrorData = True
                        GoTo ThreadData
                    End If

                    If TDExist(TDSerial) Then
                        ErrorData = True
                        GoTo ThreadData
                    End If

                    ' In compare mode, TDSearch loads TDData for the serial. The loop copies each
                    ' field into its text box, except TestStep, whose parsed text is coloured red
                    ' when it reads "NULL".
                    If TDUseCompare Then
                        If TDSearch(TDSerial) Then
                            ErrorData = True
                            GoTo ThreadData
                        End If
                        For i = 0 To SearchList.maxList - 1
                            If i = SearchList.TestStep Then
                                TDDataTxb(i).Text = TestStepParsing()
                                If TDDataTxb(i).Text = "NULL" Then
                                    TDDataTxb(i).BackColor = Color.Red
                                Else
                                    TDDataTxb(i).BackColor = Color.Green
                                End If
                            Else
                                TDDataTxb(i).Text = TDData(i)
                            End If

                        Next
                    Else
                        ' Without compare mode, only the serial and the TestStep looked up by
                        ' PV_SN are known. Every other box shows a fixed placeholder text.
                        TDData(SearchList.Serial) = TDSerial

                        DBCmd = "SELECT TestStep FROM " & ApplyNonTDDB & " WHERE PV_SN = '" & SqlString(TDData(SearchList.Serial)) & "'"
                        TDData(SearchList.TestStep) = DBQueryScalar(DBCmd)
                        TDDataTxb(SearchList.TestStep).Text = TestStepParsing()
                        For i = 0 To SearchList.maxList - 1
                            If Not i = SearchList.Serial Then
                                TDDataTxb(i).Text = "확인"
                            Else
                                TDDataTxb(i).Text = TDData(SearchList.Serial)
                            End If
                        Next
                    End If
                Else
                    TDData(SearchList.Serial) = txbTDNum.Text
                    For i = 0 To SearchList.maxList - 1
                        If Not i = SearchList.Serial Then
                            TDDataTxb(i).Text = "확인"
                        Else
                            TDDataTxb(i).Text = TDData(SearchList.Serial)
                        End If
                    Next
                End If
                ' Enabling the timer here, before ThreadFin clears ThreadSwitch, is safe: the tick
                ' handler runs on this same UI thread and cannot fire until this call returns.
                RunTimer.Enabled = True
            Case Else
                Exit Sub
        End Select
        GoTo ThreadFin
ThreadData:
        RunStateFunc("데이터 에러", Color.Red)

        ' TodayCountSet returning True is treated as a counting error.
        If (ErrorData) Then
            If (TodayCountSet(False)) Then
                RunStateFunc("D 수량 에러", Color.Red)
            End If
        End If

        GoTo ThreadFin
ThreadErr:
        RunStateFunc("통신 에러", Color.Red)
ThreadFin:
        ThreadSwitch = False

    End Sub

    ''' <summary>
    ''' Runs the checks and registration once ThreadFunc has finished. It leaves through TimerFin,
    ''' where NowRegCheck refreshes the state, and it disables itself first so one input is
    ''' processed only once.
    ''' </summary>
    Private Sub RunTimer_Tick(sender As Object, e As EventArgs) Handles RunTimer.Tick
        ' 필요 변수 선언
        Dim ReturnPoint As String

        ' This skips any tick while the polling thread is still waiting for the unit.
        If ThreadSwitch Then Exit Sub

        ' 타이머 연동 기능 중지
        RunTimer.Enabled = False
        If Not ckbOpAlto.Checked Then
            ' The typed TD number must be exactly TDMaxLength characters long.
            If Not txbTDNum.Text.Length = TDMaxLength Then
                txbTDNum.BackColor = Color.Red
                MsgBox("잘못된 TD 번호가 입력되어 있습니다. TD 번호를 재입력하여 주십시오.", MsgBoxStyle.Exclamation)
                GoTo TimerFin
            End If

            ' TestStep decides whether the unit may be registered. ModelCode 6 also accepts 21 and
            ' 25, and every model accepts 23, 27, 30, 32 and 41. Any other value above 29, such as
            ' 31, is a duplicate; lower values, including "NULL", which Val reads as 0, are an
            ' order fault. Both cases are counted through ErrorData.
            If ModelCode = 6 And (Val(TDData(SearchList.TestStep)) = 21 Or Val(TDData(SearchList.TestStep)) = 25) Then
            ElseIf Val(TDData(SearchList.TestStep)) = 23 Or Val(TDData(SearchList.TestStep)) = 27 Or Val(TDData(SearchList.TestStep)) = 30 Or Val(TDData(SearchList.TestStep)) = 32 Or Val(TDData(SearchList.TestStep)) = 41 Then
            Else
                If Val(TDData(SearchList.TestStep)) > 29 Then
                    RunStateFunc("중복 처리", Color.Red)
                    ErrorData = True
                Else
                    RunStateFunc("공정 순서 불량", Color.Red)
                    ErrorData = True
                End If
                GoTo TimerFin
            End If

            ' 주파수 및 파워 검색 후 불량 체크
            If TDUseCompare Then
                ' An unreadable or failed read gets one attempt to write the expected frequency
                ' and power, followed by a second read. After that second read, "NULL" is a
                ' counted data fault and "FAIL" is an uncounted communication fault.
                ReturnPoint = FreqPowerSearch()
                If ReturnPoint = "NULL" Or ReturnPoint = "FAIL" Then
                    FreqPowerReg(TDData(SearchList.Frequency), TDData(SearchList.Power))
                    ReturnPoint = FreqPowerSearch()
                End If
                If ReturnPoint = "NULL" Then
                    ErrorData = True
                    MsgBox("잘못된 주파수가 입력되어 있습니다. 주파수 값을 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                    GoTo TimerErr
                ElseIf ReturnPoint = "FAIL" Then
                    MsgBox("주파수를 읽어오지 못했습니다. 연결을 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                    GoTo TimerErr
                End If
                ' A unit that differs is given the expected values, which are read back before
                ' the second comparison.
                If FreqCompare(ReturnPoint) Then
                    FreqPowerReg(TDData(SearchList.Frequency), TDData(SearchList.Power))
                    ReturnPoint = FreqPowerSearch()
                End If
                ' FreqCompare returns True for a mismatch, so a unit that still differs after the
                ' rewrite is a counted data fault.
                If FreqCompare(ReturnPoint) Then
                    ErrorData = True
                    GoTo TimerData
                Else
                    TDDataTxb(SearchList.Frequency).BackColor = Color.Green
                    TDDataTxb(SearchList.Power).BackColor = Color.Green
                End If
            End If

            ' 펌웨어 버전 체크
            ReturnPoint = FirmWareCheck()
            ' A reply with no dot is counted as a wrong firmware version. A send failure goes to
            ' TimerData without setting ErrorData, so it is not counted.
            If ReturnPoint = "NULL" Then
                MsgBox("잘못된 펌웨어가 입력되어 있습니다. 값을 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                ErrorData = True
                GoTo TimerData
            ElseIf ReturnPoint = "FAIL" Then
                MsgBox("펌웨어를 읽어오지 못했습니다. 연결을 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                GoTo TimerData
            End If

            txbPDVersion.Text = ReturnPoint

            ' 제품 시리얼번호 입력 데이터 정리 및 DB 확인
            RunStateFunc("정보 입력중", Color.Lime)
            ' In auto mode SerialUseCheck returning True stops the input; in that mode SerialNum
            ' was already chosen from the tray.
            If ckbAutoFunc.Checked Then
                If SerialUseCheck() Then GoTo TimerData
                txbPDNum.Text = SerialNum
            Else
                ' For a manual serial "ABCDEFGHIJKL", characters 7 to 9 give "GHI" and characters
                ' 10 to 12 give "JKL", so ProdCode becomes "JKLGHI".
                SerialNum = txbPDNum.Text
                Dim PartialData As String = Mid(SerialNum, 7, 3)
                Dim PurposeData As String = Mid(SerialNum, 10, 3)
                ProdCode = PurposeData & PartialData
            End If

            ' 자동 출력 및 샷 감소
            PrintFunc()
            If Not ProdRegData(txbPDCP.Text, txbPDCC.Text, txbPDAgency.Text) Then
                MsgBox("시리얼 정보 입력 실패 !", MsgBoxStyle.Critical)
                GoTo TimerData
            End If

            ' The shot count is written as 0, then read back and must be exactly "0".
            If Not CBool(ShotReg(0)) Then
                MsgBox("샷 정보 입력 실패 !", MsgBoxStyle.Critical)
                GoTo TimerData
            End If

            ReturnPoint = ShotSearch()
            If Not ReturnPoint = "0" Then
                MsgBox("샷 수 정보 확인 실패 !", MsgBoxStyle.Critical)
                GoTo TimerData
            End If

            ' DB 등록
            If Not DBProdReg(txbPDCP.Text, txbPDCC.Text, txbPDAgency.Text, 0) Then
                MsgBox("데이터베이스에 등록하는 도중 오류가 발생하였습니다.", MsgBoxStyle.Critical)
                GoTo TimerData
            End If

            ' Tray state is updated only in auto mode, and only after the product row has been
            ' registered.
            If ckbAutoFunc.Checked AndAlso Not TraySuccess() Then
                MsgBox("데이터베이스에 Tray 내용을 등록하는 도중 오류가 발생하였습니다.", MsgBoxStyle.Critical)
                GoTo TimerData
            End If

            ' TodayCountSet(True) records a success; a True return means the count could not be
            ' written.
            If TodayCountSet(True) Then
                MsgBox("데이터베이스 수량 카운트 도중 오류가 발생하였습니다.", MsgBoxStyle.Critical)
                GoTo TimerData
            End If

            ' 입력 완료
            RunStateFunc("입력 완료", Color.Green)

            GoTo TimerFin
TimerErr:
            TDDataTxb(SearchList.Frequency).BackColor = Color.Red
            TDDataTxb(SearchList.Power).BackColor = Color.Red
' TimerErr falls through to here on purpose. A failure is counted only for data faults
' (ErrorData); communication faults are not counted. A counted failure sets the TD to step 30.
TimerData:
            RunStateFunc("입력 실패", Color.Red)
            ' TodayCountSet(False) records the failure. DBProdFailReg runs only when that count
            ' succeeded, and only its own failure is shown as a status.
            If ErrorData Then
                If Not TodayCountSet(False) Then
                    If Not DBProdFailReg() Then RunStateFunc("T 수량 에러", Color.Red)
                End If
            End If
            GoTo TimerFin
        Else
            ' The Alto branch skips the step, frequency and firmware checks and inserts a new row
            ' instead of updating a TD row. Nothing in this branch sets ErrorData itself, so its
            ' failures reach TimerData without being counted.
            RunStateFunc("정보 입력중", Color.Lime)

            PrintFunc()
            If Not ProdRegData(txbPDCP.Text, txbPDCC.Text, txbPDAgency.Text) Then
                MsgBox("시리얼 정보 입력 실패 !", MsgBoxStyle.Critical)
                GoTo TimerData
            End If

            If Not DBProdRegAlto(txbPDNum.Text, txbPDCP.Text, txbPDCC.Text, txbPDAgency.Text, 0) Then
                MsgBox("데이터베이스에 등록하는 도중 오류가 발생하였습니다.", MsgBoxStyle.Critical)
                GoTo TimerData
            End If

            If (TodayCountSet(True)) Then
                MsgBox("데이터베이스 수량 카운트 도중 오류가 발생하였습니다.", MsgBoxStyle.Critical)
                GoTo TimerData
            End If

            RunStateFunc("입력 완료", Color.Green)

            GoTo TimerFin
        End If

TimerFin:
        NowRegCheck()
    End Sub

    ''' <summary>
    ''' Marks the tray slot holding the current number as done. Slot columns are numbered from 1, so
    ''' a match at index 2 updates Tray3State to '1', because Val(True) is -1 and Math.Abs makes it
    ''' 1.
    ''' </summary>
    Private Function TraySuccess() As Boolean
        Dim TraySpot As Short

        For i = 0 To TrayData.GetLength(1) - 1
            If TrayData(TrayDataList.NumData, i) = txbNowNum.Text Then
                TraySpot = (i + 1)
                DBCmd = "UPDATE " & InfoRegStateDB & " SET Tray" & TraySpot & "State = '" & Math.Abs(Val(True)) & "' WHERE UserID = '" & SqlString(IDName) & "' AND ModelNum = '" & SqlString(ModelCode) & "' AND TypeNum = '" & SqlString(TypeCode) & "' AND ColorNum = '" & SqlString(ColorCode) & "' AND UsageNum = '" & SqlString(ClassCode) & "' AND CreateYear = '" & Format(Now, "yy") & "' AND CreateMonth = '" & Format(Now, "MM") & "'"
                ' Returns on the first successful update. If an update fails, the loop keeps
                ' looking for another matching slot, and it returns False when none succeeds.
                If DBCommand(DBCmd) Then Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' SerialNum is passed as the thread's start argument. Nothing is printed unless ckbPrintUse is
    ''' checked.
    ''' </summary>
    Public Sub PrintFunc()
        If ckbPrintUse.Checked Then
            Dim PrintRunthread As New Threading.Thread(AddressOf BrotherPrint.PrintRun)
            PrintRunthread.IsBackground = True
            PrintRunthread.Start(SerialNum)
        End If
    End Sub

    ''' <summary>
    ''' Links SerialNum to the TD row for txbTDNum and sets TestStep to '31'. It returns True only
    ''' when that step can be read back by the product serial.
    ''' </summary>
    Private Function DBProdReg(Factory As String, Country As String, Agency As String, ShotCount As String) As Boolean
        Dim ReturnData As String = String.Empty

        ' A unit at step 41 must already be linked to the same TD serial. The latest ReturnCount
        ' row for the serial then gets the current registration date and time.
        If TDData(SearchList.TestStep) = "41" Then
            If TDUseCompare Then
                DBCmd = "SELECT PV_SN FROM " & ApplyCartDB & " WHERE Product_SN = '" & SqlString(SerialNum) & "'"
            Else
                DBCmd = "SELECT PV_SN FROM " & ApplyNonTDDB & " WHERE Product_SN = '" & SqlString(SerialNum) & "'"
            End If
            Dim TDExist As String = DBQueryScalar(DBCmd)

            If TDExist = "False" Then
                MsgBox("제품 시리얼 번호에 등록된 TD 시리얼 번호를 검색하는 도중 오류가 발생하였습니다.", MsgBoxStyle.Critical)
                Return False
            End If

            If Not TDExist = TDData(SearchList.Serial) Then
                MsgBox("제품 시리얼 번호에 등록된 TD 시리얼 번호가 저장된 시리얼 번호와 다릅니다.", MsgBoxStyle.Critical)
                Return False
            End If

            DBCmd = "UPDATE " & ApplyReturnDB & " SET DataRegDate = '" & Format(Now, "yyyy-MM-dd") & "', DataRegTime = '" & Format(Now, "HH:mm:ss") & "' WHERE Product_SN = '" & SqlString(SerialNum) & "' AND ReturnCount = (SELECT MAX(ReturnCount) FROM " & ApplyReturnDB & " WHERE Product_SN = '" & SqlString(SerialNum) & "')"
            If Not DBCommand(DBCmd) Then Return False
        End If

        ' ReturnData first holds a statement that clears Product_SN on the target row. The compare
        ' table also resets both shot counts to ShotCount.
        If TDUseCompare Then
            ReturnData = "UPDATE " & ApplyCartDB & " SET Product_SN = null WHERE PV_SN = '" & SqlString(txbTDNum.Text) & "'"
            DBCmd = "UPDATE " & ApplyCartDB & " SET TestStep = '31', Product_SN = '" & SqlString(SerialNum) & "', Ct_Manufacture_Name='" & SqlString(Factory) & "', Ct_Manufacture_Year='" & Format(Now, "yy") & "', Ct_Manufacture_Month='" & Format(Now, "MM") & "', Ct_SN='" & SqlString(ProdCode) & "', Ct_Model='" & SqlString(txbPDModel.Text) & "', Ct_Type='" & SqlString(txbPDType.Text) & "', Ct_Abroad='" & SqlString(Country) & "', Ct_Agency='" & SqlString(Agency) & "',Ct_Max_ShotCnt = '" & SqlString(ShotCount) & "', Ct_Remain_ShotCnt = '" & SqlString(ShotCount) & "', P3_DateTime = '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "' WHERE PV_SN = '" & SqlString(txbTDNum.Text) & "'"
        Else
            ReturnData = "UPDATE " & ApplyNonTDDB & " SET Product_SN = null WHERE PV_SN = '" & SqlString(txbTDNum.Text) & "'"
            DBCmd = "UPDATE " & ApplyNonTDDB & " SET TestStep = '31', Product_SN = '" & SqlString(SerialNum) & "', Ct_Manufacture_Name='" & SqlString(Factory) & "', Ct_Manufacture_Year='" & Format(Now, "yy") & "', Ct_Manufacture_Month='" & Format(Now, "MM") & "', Ct_SN='" & SqlString(ProdCode) & "', Ct_Model='" & SqlString(txbPDModel.Text) & "', Ct_Type='" & SqlString(txbPDType.Text) & "', Ct_Abroad='" & SqlString(Country) & "', Ct_Agency='" & SqlString(Agency) & "', P3_DateTime = '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "' WHERE PV_SN = '" & SqlString(txbTDNum.Text) & "'"
        End If

        ' The clear must succeed before the main update runs. Any failure, or a read-back that is
        ' not "31", returns False.
        If (DBCommand(ReturnData)) Then
            If DBCommand(DBCmd) Then
                If TDUseCompare Then
                    DBCmd = "SELECT TestStep FROM " & ApplyCartDB & " Where Product_SN = '" & SqlString(SerialNum) & "'"
                Else
                    DBCmd = "SELECT TestStep FROM " & ApplyNonTDDB & " Where Product_SN = '" & SqlString(SerialNum) & "'"
                End If
                ReturnData = DBQueryScalar(DBCmd)

                If ReturnData = "31" Then
                    Return True
                End If
            Else
                MsgBox("DB Update 도중 오류 발생 !", MsgBoxStyle.Critical)
                Return False
            End If
        Else
            MsgBox("DB NULL 변경 오류 발생 !", MsgBoxStyle.Critical)
            Return False
        End If

        Return False
    End Function

    ''' <summary>
    ''' Inserts a fresh row keyed only by the product serial, with Ct_SN built as characters 10-12
    ''' followed by characters 7-9. For "ABCDEFGHIJKL" this gives "JKLGHI". The row is confirmed by
    ''' reading TestStep "31" back.
    ''' </summary>
    Private Function DBProdRegAlto(ProdSerial As String, Factory As String, Country As String, Agency As String, ShotCount As String) As Boolean
        Dim ComponentPartial As String = Mid(ProdSerial, 7, 3)
        Dim ComponentModel As String = Mid(ProdSerial, 10, 3)
        Dim Component As String = ComponentModel & ComponentPartial

        DBCmd = "INSERT INTO " & ApplyNonTDDB & "(TestStep,Product_SN,Ct_Manufacture_Name,Ct_Manufacture_Year,Ct_Manufacture_Month,Ct_SN,Ct_Model,Ct_Type,Ct_Abroad,Ct_Agency,P3_DateTime) VALUES('31','" & SqlString(ProdSerial) & "','" & SqlString(Factory) & "','" & Format(Now, "yy") & "','" & Format(Now, "MM") & "','" & SqlString(Component) & "','" & SqlString(txbPDModel.Text) & "','" & SqlString(txbPDType.Text) & "','" & SqlString(Country) & "','" & SqlString(Agency) & "','" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "')"

        If (DBCommand(DBCmd)) Then
            DBCmd = "SELECT TestStep FROM " & ApplyNonTDDB & " Where Product_SN = '" & SqlString(ProdSerial) & "'"
            If DBQueryScalar(DBCmd) = "31" Then
                Return True
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' Always writes to the cart table: it sets the TD row for txbTDNum to step '30', clears its
    ''' product link and Ct_SN, and confirms the step by reading it back.
    ''' </summary>
    Private Function DBProdFailReg() As Boolean
        DBCmd = "UPDATE " & ApplyCartDB & " SET TestStep = '30',Product_SN = NULL, Ct_SN = null, P3_DateTime = '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "' WHERE PV_SN = '" & SqlString(txbTDNum.Text) & "'"
        If DBCommand(DBCmd) Then
            DBCmd = "SELECT TestStep FROM " & ApplyCartDB & " Where PV_SN = '" & SqlString(txbTDNum.Text) & "'"
            Dim ReturnData As String = DBQueryScalar(DBCmd)

            If ReturnData = "30" Then
                Return True
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' Returns True when no cart row has this Product_SN yet, and False when the count is above
    ''' zero.
    ''' </summary>
    Private Function CreateSerialCompare(SerialNum As String) As Boolean
        DBCmd = "SELECT COUNT(NUMBER) FROM " & ApplyCartDB & " WHERE Product_SN = '" & SqlString(SerialNum) & "'"
        Dim TurnData As String = DBQueryScalar(DBCmd)

        If TurnData > 0 Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Finds the newest Ct_SN this month starting with ClassCode &amp; ColorCode. With the prefix
    ''' "AB", an empty result or one that is not six characters long becomes "AB0000".
    ''' </summary>
    Private Function SerialNumberSet() As String
        Dim SerialPre As String = ClassCode & ColorCode

        If Not SerialPre.Length = 2 Then
            MsgBox("잘못된 시리얼번호 타입입니다.", MsgBoxStyle.Critical)
            Return "FAIL"
        End If

        DBCmd = "SELECT Ct_SN FROM " & ApplyCartDB & " WHERE Ct_Manufacture_Year = " & Format(Now, "yy") & " AND Ct_Manufacture_Month = " & Format(Now, "MM") & " AND Ct_SN IS not NULL AND Ct_SN LIKE '" & SqlString(SerialPre) & "%' ORDER BY Ct_SN DESC LIMIT 1"
        Dim ReceivePoint As String = DBQueryScalar(DBCmd)
        If ReceivePoint = "False" Then
            Return "FAIL"
        End If

        ' The string "False" from a failed query was already turned into "FAIL" above, so only an
        ' empty or malformed value gets the default here.
        If ReceivePoint = "" Or Not ReceivePoint.Length = 6 Then
            ReceivePoint = SerialPre & "0000"
        End If

        Return ReceivePoint
    End Function

    Private Function TDStepCheck(TDName As String) As String
        If TDUseCompare Then
            DBCmd = "SELECT TestStep FROM " & ApplyCartDB & " WHERE PV_SN = '" & SqlString(TDName) & "'"
        Else
            DBCmd = "SELECT TestStep FROM " & ApplyNonTDDB & " WHERE PV_SN = '" & SqlString(TDName) & "'"
        End If

        Return DBQueryScalar(DBCmd)
    End Function

    ''' <summary>
    ''' Writes the registration fields to the unit. For "ABCDEFGHIJKL", PartialNum is "AB" and
    ''' Component is "CDEF" &amp; "JKL" &amp; "GHI". The reply must echo the sent fields, with the
    ''' factory field in lower case.
    ''' </summary>
    Private Function ProdRegData(Factory As String, Country As String, Agency As String) As Boolean
        Dim ReturnPoint As String
        Dim PartialNum As String = Mid(SerialNum, 1, 2)
        Dim ModelNum As String = Mid(SerialNum, 3, 4)
        Dim ComponentPartial As String = Mid(SerialNum, 7, 3)
        Dim ComponentModel As String = Mid(SerialNum, 10, 3)
        Dim Component As String = ModelNum & ComponentModel & ComponentPartial

        'wrsconf1 [생산업체],[코드],[지역 코드],[국가 코드],[대리점 코드]
        tmpCmdMessage = "[wrsconf1 " & Factory & "," & Component & "," & PartialNum & "," & Country & "," & Agency & "]" & vbCrLf
        ' SendData returning True is treated as a send failure here and in every command helper
        ' below.
        If SendData(tmpCmdMessage) Then Return False

        ReturnPoint = PollingReceiveData(2000)
        If Not ReturnPoint = Factory.ToLower & "," & Component & "," & PartialNum & "," & Country & "," & Agency Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Function FirmWareCheck() As String
        Dim ReturnPoint As String

        tmpCmdMessage = "[dsfwver]" & vbCrLf
        If SendData(tmpCmdMessage) Then Return "FAIL"

        ReturnPoint = PollingReceiveData(1000)
        ' Any reply containing a dot is taken as the version string.
        If InStr(1, ReturnPoint, ".", CompareMethod.Binary) > 0 Then
            Return ReturnPoint
        Else
            Return "NULL"
        End If
    End Function

    ''' <summary>
    ''' Returns False only when the reply has exactly one comma and both parts match TDData.
    ''' "915,20" splits into "915" and "20". A reply with no comma or two commas shows a warning and
    ''' counts as a mismatch.
    ''' </summary>
    Private Function FreqCompare(FreqData As String) As Boolean
        If UBound(Split(FreqData, ",", , CompareMethod.Binary)) = 1 Then
            Dim FreqPoint As String = Mid(FreqData, 1, InStr(FreqData, ",", CompareMethod.Binary) - 1)
            Dim PowerPoint As String = Mid(FreqData, InStr(FreqData, ",", CompareMethod.Binary) + 1, FreqData.Length)

            If FreqPoint = TDData(SearchList.Frequency) Then
                If PowerPoint = TDData(SearchList.Power) Then
                    Return False
                End If
            End If
        Else
            MsgBox("잘못된 형식의 주파수 값입니다. 연결을 확인하여 주십시오.", MsgBoxStyle.Exclamation)
            Return True
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns the reply only when its length is TDMaxLength. Otherwise it returns "0", and it
    ''' returns "1" when the send fails.
    ''' </summary>
    Private Function TDCodeSearch() As String
        Dim ReturnPoint As String

        tmpCmdMessage = "settdsn"
        cmdMessage = "[" & tmpCmdMessage & "]" & vbCrLf
        If SendData(cmdMessage) Then Return "1"

        ReturnPoint = PollingReceiveData(500)
        If ReturnPoint.Length = TDMaxLength Then
            Return ReturnPoint
        End If

        Return "0"
    End Function

    ''' <summary>
    ''' Sends the set command with the values. Its reply is checked for a comma like a read, but the
    ''' callers above ignore it and read back with FreqPowerSearch.
    ''' </summary>
    Private Function FreqPowerReg(Freq As String, Power As String) As String
        Dim ReturnPoint As String

        tmpCmdMessage = "[settdcnf " & Freq & "," & Power & "]" & vbCrLf
        If SendData(tmpCmdMessage) Then Return "FAIL"

        ReturnPoint = PollingReceiveData(500)
        If InStr(1, ReturnPoint, ",", CompareMethod.Binary) > 0 Then
            Return ReturnPoint
        End If

        Return "NULL"
    End Function

    ''' <summary>
    ''' The same command without arguments reads the current "frequency,power" pair. It returns
    ''' "NULL" when the reply has no comma.
    ''' </summary>
    Private Function FreqPowerSearch() As String
        Dim ReturnPoint As String

        tmpCmdMessage = "[settdcnf]" & vbCrLf
        If SendData(tmpCmdMessage) Then Return "FAIL"

        ReturnPoint = PollingReceiveData(500)
        If InStr(1, ReturnPoint, ",", CompareMethod.Binary) > 0 Then
            Return ReturnPoint
        End If

        Return "NULL"
    End Function

    ''' <summary>
    ''' Escapes a value for use inside the single-quoted SQL literals above. Nothing becomes an
    ''' empty literal instead of raising an error.
    ''' </summary>
    Private Shared Function SqlString(Value As String) As String
        If Value Is Nothing Then Return String.Empty
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Value)
    End Function

End Class
