' Sends bracketed text commands to a device over the serial port and parses its one-line replies.
' It also handles recycling a TD record in MySQL: look it up by serial, show its fields, delete
' its HF and RF test rows, reset the record, and load or update today's counts. TDRecycleFunc
' calls DataReset, TDExist and TDSearch, fills the text boxes, and may then call btnReDel_Click.
' That handler runs TestDelete twice, then DeleteData, then TodayCountSet. The methods share the
' form fields tmpCmdMessage, rxMessage, cmdMessage, DBCmd, TDData and SerialNum. Most Boolean
' results here use True to mean failure, and some functions return that flag as the text "True" or
' "False".
Option Strict On
Option Explicit On

Imports System.IO.Ports
Imports System.Management
Imports System.Math
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Sends "[shotconf N]" and reports success as text. Only a parsed reply equal to N gives
    ''' "True". For example, shot 300 succeeds when the device answers "[shotconf 300]", because
    ''' ParsingData reduces that reply to "300".
    ''' </summary>
    Private Function ShotReg(shot As Integer) As String
        tmpCmdMessage = "[" & "shotconf " + CStr(shot) & "]" & vbCrLf
        ' SendData returns True on failure, so this branch is the failed-send case.
        If SendData(tmpCmdMessage) = True Then '데이터 전송

            Return CStr(False)
        Else
            '회신 대기
            Dim ReceiveData As String = PollingReceiveData(1000)
            ' Any non-matching reply counts as a failure. This includes the error text from a read
            ' timeout, "Else" for an unknown command, and "False" for an empty buffer.
            If ReceiveData = shot.ToString Then
                '입력된 값이 제대로 입력됨
                Return CStr(True)
            Else
                '실패
                Return CStr(False)
            End If
        End If
    End Function


    ''' <summary>
    ''' Sends "[shotconf]" with no parameter and returns the parsed reply text as it is. A failed
    ''' send gives "False".
    ''' </summary>
    Private Function ShotSearch() As String
        tmpCmdMessage = "[" & "shotconf" & "]" & vbCrLf
        If SendData(tmpCmdMessage) = True Then '데이터 전송
            '실패
            Return "False"
        Else
            '회신 대기
            Return PollingReceiveData(1500)
        End If
    End Function

    ''' <summary>
    ''' Waits up to RdTimeout milliseconds for one line, then hands it to ParsingData through the
    ''' shared rxMessage field.
    ''' </summary>
    Private Function PollingReceiveData(RdTimeout As Long) As String
        ' A read timeout from ReadLine is caught below, so the caller gets the exception's
        ' description text instead of a parsed value.
        Try
            ' Cleared first so a stale reply can never be parsed if the read throws.
            rxMessage = ""
            If PortSerial.IsOpen = True Then
                PortSerial.ReadTimeout = CInt(RdTimeout)
                rxMessage = PortSerial.ReadLine() '전체 커맨드 수신
                PollingReceiveData = ParsingData(False)
            Else
                ' A closed port clears ThreadSwitch, shows an error box, and returns "True", the
                ' same value ParsingData uses for a malformed reply.
                ThreadSwitch = False
                MsgBox("통신 포트가 열리지 않았습니다.", MsgBoxStyle.Critical)
                PollingReceiveData = CStr(True)
            End If
        Catch ex As Exception
            PollingReceiveData = Err.Description
        End Try
    End Function

    '수신 후 데이터 파싱, False 일 경우 정상 수신, True 일 경우 버퍼 비어있음
    Private Function ParsingData(CmdInclude As Boolean) As String

        'rxMessage 변수에 데이터 미리 입력 후 사용

        Dim ParsingCommandTemp(6) As String
        ' The parameters go into slots 1 to 5; slot 0 is never used.
        Dim CommandTemp As String

        ' Expects rxMessage in the form "[cmd p1,p2,...]". The command is the text between "[" and
        ' the first space, and the parameters are the comma-separated text after it. With
        ' "[setmotor 1,2,3,4,5]", the first space is at position 10, so CommandTemp is "setmotor",
        ' and the loop yields "1" through "5".
        Try
            CommandTemp = "0"
            '입력된 데이터 없을 경우 종료
            If rxMessage <> "" Then
                '입력된 데이터 존재, 파싱 문자열 초기화
                cmdMessage = ""
                '처음 문자 [ 인지 확인 후 이상 없으면 진행
                If Mid(rxMessage, 1, 1) = "[" Then
                    'Command, data only parsing(cmd)
                    cmdMessage = Mid(rxMessage, 2, Len(rxMessage))
                    'Command only parsing(command)
                    CommandTemp = Mid(cmdMessage, 1, InStr(rxMessage, " ") - 2)
                    ' Keeps the text after the first space; InStr on rxMessage is one position
                    ' ahead of cmdMessage, which is why the line above subtracts 2. A reply with
                    ' no space makes that length negative, which Mid rejects, so the Catch returns
                    ' the error text.
                    cmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, Len(cmdMessage))
                    ' Each comma-terminated value is cut off the front of cmdMessage. Once only
                    ' "value]" remains, cmdMessage is no longer shortened, so every later slot
                    ' gets the same last value. For "[shotconf 300]", slots 1 to 5 all hold "300".
                    For i = 1 To 5
                        If InStr(cmdMessage, ",") <> 0 Then
                            'data Case
                            ParsingCommandTemp(i) = Mid(cmdMessage, 1, InStr(cmdMessage, ",") - 1)
                            cmdMessage = Mid(cmdMessage, InStr(cmdMessage, ",") + 1, Len(cmdMessage))
                        ElseIf InStr(cmdMessage, "]") <> 0 Then
                            'no data, text only Case
                            ParsingCommandTemp(i) = Mid(cmdMessage, 1, InStr(cmdMessage, "]") - 1)
                        Else
                            Exit For
                        End If
                    Next
                    '명령어 판별, 요청에 맞는 Process 사용. cmdMessage 파싱 완료 시점, Buffer 삭제
                    rxMessage = ""

                    ' Each known command returns only as many slots as it carries, joined with
                    ' commas. The command text must match exactly, including case.
                    Select Case CommandTemp
                        Case "dsfwver"
                            '파라미터 : 1개
                            ParsingData = ParsingCommandTemp(1)
                        Case "freqconf"
                            '파라미터 : 1개
                            ParsingData = ParsingCommandTemp(1)
                        Case "settdcnf"
                            '파라미터 : 2개
                            ParsingData = ParsingCommandTemp(1) + "," + ParsingCommandTemp(2)
                        Case "wrsconf1"
                            '파라미터 : 5개
                            ParsingData = ParsingCommandTemp(1) + "," + ParsingCommandTemp(2) + "," + ParsingCommandTemp(3) + "," + ParsingCommandTemp(4) + "," + ParsingCommandTemp(5)

                        Case "settdsn"
                            '파라미터 : 1개
                            ParsingData = ParsingCommandTemp(1)
                        Case "resetinf"
                            '파라미터 : 1개
                            ParsingData = ParsingCommandTemp(1)
                        Case "rdsconf1"
                            '파라미터 : 5개
                            ParsingData = ParsingCommandTemp(1) + "," + ParsingCommandTemp(2) + "," + ParsingCommandTemp(3) + "," + ParsingCommandTemp(4) + "," + ParsingCommandTemp(5)

                        Case "shotconf"
                            '파라미터 : 1개
                            ParsingData = ParsingCommandTemp(1)
                        Case "setdepth"
                            '파라미터 : 1개
                            ParsingData = ParsingCommandTemp(1)
                        Case "setmotor"
                            '파라미터 : 5개
                            ParsingData = ParsingCommandTemp(1) + "," + ParsingCommandTemp(2) + "," + ParsingCommandTemp(3) + "," + ParsingCommandTemp(4) + "," + ParsingCommandTemp(5)

                        Case Else
                            ' Unknown commands return the literal "Else", which callers comparing
                            ' against a value treat as a mismatch.
                            ParsingData = "Else"
                    End Select
                Else
                    'Parsing 실패
                    rxMessage = ""
                    ' Text that does not start with "[" is dropped and reported as "True".
                    ParsingData = CStr(True)
                End If
            Else
                'False일 경우 정상 수신, True 일 경우 버퍼 비어있음
                ParsingData = CStr(False)
            End If
        Catch ex As Exception
            ' On any exception the buffer is cleared so the next parse starts clean.
            rxMessage = ""
            ParsingData = Err.Description

        End Try

    End Function


    ''' <summary>
    ''' Returns False when the line was written and True when the port is closed or the write threw.
    ''' Both input and output buffers are emptied first so a leftover reply is not taken as the
    ''' answer to this command.
    ''' </summary>
    Private Function SendData(SendMessage As String) As Boolean
        '정상 작동 : False, 작동 오류 : True 
        '전송 데이터 문제 없음 (false)
        Try
            '포트 오픈시 진행
            If PortSerial.IsOpen = True Then
                '전송 전 버퍼 비우기
                PortSerial.DiscardInBuffer()
                PortSerial.DiscardOutBuffer()

                ' Bytes that arrive between the two calls above are discarded again.
                If PortSerial.BytesToRead <> 0 Then
                    PortSerial.DiscardInBuffer()
                End If
                '데이터 전송
                PortSerial.WriteTimeout = -1                'time-out 시간 -1 : 무제한
                PortSerial.WriteLine(SendMessage) 'serial port에 명령어 전송
            Else
                ThreadSwitch = False
                MsgBox("통신 포트가 열리지 않았습니다.", MsgBoxStyle.OkOnly)
                SendData = True
                Exit Function
            End If
        Catch ex As Exception
            SendData = True
            Exit Function
        End Try
        Return False
    End Function


    ''' <summary>
    ''' Each check that fails jumps to ReCmdWriteProcess, which shows the failure state. The screen
    ''' is reset before any check, so a rejected serial leaves the fields in their waiting state.
    ''' </summary>
    Private Sub TDRecycleFunc(sender As Object, e As EventArgs, SearchData As String)
        '순서대로
        '제품정보 -> TD정보 -> HF Freq, RF Freq -> 양산 테스트 순서로
        '바코드 통합, 대기 텍스트 변환
        '제품 포장 초기화
        DataReset()
        ' Cleared at the start and set only after every check passes, so btnReDel_Click refuses to
        ' delete after a failed lookup.
        SerialNum = String.Empty
        '바코드 길이 판별
        If SearchData.Length > TDMaxLength Or SearchData.Length < TDMinLength Then
            MsgBox("잘못된 TD 번호입니다. 인쇄된 번호를 확인하여 주십시오.", MsgBoxStyle.Exclamation)
            GoTo ReCmdWriteProcess
        End If
        '저장된 TD의 존재유뮤 확인
        If TDExist(SearchData) = True Then
            MsgBox("TD 데이터가 존재하지 않습니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
            GoTo ReCmdWriteProcess
        End If

        ' Loads the record into TDData; True means no row was found or the query threw, and the
        ' message box has already been shown.
        If TDSearch(SearchData) = True Then
            GoTo ReCmdWriteProcess
        End If
        'SearchData 존재 확인 후 실행, 정상 데이터가 존재하였을 경우에만 변경사항 적용
        For i As Integer = 0 To SearchList.maxList - 1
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
        SerialNum = SearchData

        ' With the auto option checked, the record is deleted right away without pressing the
        ' button.
        If ckbAutoFunc.Checked = True Then
            btnReDel_Click(sender, e)
        Else
            RunStateFunc("성 공", Color.Green)
        End If
        Exit Sub
ReCmdWriteProcess:
        RunStateFunc("실 패", Color.Red)

    End Sub

    ''' <summary>
    ''' Reads nine columns for the serial from ApplyCartDB into TDData by position. SearchList
    ''' indexes, including SearchList.TestStep, must follow the column order in this SELECT. Returns
    ''' True on no row or error.
    ''' </summary>
    Private Function TDSearch(SearchData As String) As Boolean
        '필요 파라미터 :  
        '   DBCmd 전처리 이용
        '
        'Return 형태
        '   -이상 없이 완료되었을 경우 False 반환
        '   -이상 발생하였을 경우 True 반환
        Try
            '측정 시작일 경우 아래 실행 - TD 데이터 존재 확인
            DBCmd = "SELECT " _
                    & "TestStep,Ct_Power,Ct_Motor_Lv,PV_SN,PV_Date,PV_Frequency,QC_Date,QC_Capacitor,QC_Grade" _
                    & " FROM " & ApplyCartDB _
                    & " WHERE PV_SN = '" & SqlString(SearchData) & "'"
            ' A non-zero reader result means a row was found and sqlDataQuery holds its values.
            If DBQueryReader(DBCmd) <> 0 Then
                For i As Integer = 0 To SearchList.maxList - 1
                    TDData(i) = CStr(sqlDataQuery(i))
                Next
            Else
                MsgBox("TD 데이터가 존재하지 않습니다.", MsgBoxStyle.Exclamation)
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox("TD 데이터를 불러오는 도중 오류가 발생하였습니다. :: " & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Checks the row count in ApplyCartDB or ApplyNonTDDB, depending on TDUseCompare. TDSearch
    ''' always reads ApplyCartDB, whichever table is checked here.
    ''' </summary>
    Private Function TDExist(SearchData As String) As Boolean
        Try
            '측정 시작일 경우 아래 실행 - TD 데이터 존재 확인
            If TDUseCompare = True Then
                DBCmd = "SELECT COUNT(NUMBER) FROM " & ApplyCartDB & " WHERE PV_SN = '" & SqlString(SearchData) & "'"
            Else
                DBCmd = "SELECT COUNT(NUMBER) FROM " & ApplyNonTDDB & " WHERE PV_SN = '" & SqlString(SearchData) & "'"
            End If
            ' A count of 0 and a count of 2 or more both return True, so duplicated serials are
            ' rejected as well as missing ones.
            Dim ExistCount As Short = CShort(DBQueryScalar(DBCmd))
            If ExistCount = 1 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox("TD 데이터 확인 중 오류가 발생하였습니다. :: " & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Puts every TD field and the count box back to the waiting text with default colours and
    ''' clears the TDData values.
    ''' </summary>
    Private Sub StepReset()
        For i As Integer = 0 To SearchList.maxList - 1
            TDData(i) = String.Empty
            TDDataTxb(i).Text = "대기"
            TDDataTxb(i).BackColor = Color.White
        Next
        txbPDNum.Text = "대기"
        txbPDNum.Font = New Font("함초롬바탕", 48, FontStyle.Bold)
        txbPDNum.ForeColor = Color.Black

    End Sub


    ''' <summary>
    ''' The product detail boxes and the info combo are reset only in Prod_Input mode; other modes
    ''' reset just the TD fields.
    ''' </summary>
    Private Sub DataReset()

        StepReset()
        If NowMode = ModeList.Prod_Input Then
            txbPDModel.Text = "대기"
            txbPDModel.BackColor = Color.White
            txbPDModel.ForeColor = Color.Black


            txbPDType.Text = "대기"
            txbPDType.BackColor = Color.White
            txbPDType.ForeColor = Color.Black

            txbPDCC.Text = "대기"
            txbPDCC.BackColor = Color.White
            txbPDCC.ForeColor = Color.Black

            txbPDAgency.Text = "대기"
            txbPDAgency.BackColor = Color.White
            txbPDAgency.ForeColor = Color.Black

            txbPDCP.Text = "대기"
            txbPDCP.BackColor = Color.White
            txbPDCP.ForeColor = Color.Black

            txbPDColor.Text = "대기"
            txbPDColor.BackColor = Color.White
            txbPDColor.ForeColor = Color.Black

            cboPDInfo.SelectedIndex = -1
            cboPDInfo.Text = "SELECT!"
        End If

    End Sub

    ''' <summary>
    ''' Turns the two-digit TestStep code in TDData into a display label. "31" and "32" give the
    ''' same label. Any other code, including an empty one, gives "NULL", which TDRecycleFunc paints
    ''' red.
    ''' </summary>
    Private Function TestStepParsing() As String

        Select Case TDData(SearchList.TestStep)
            Case "11"
                Return "TD 검사 합격"
            Case "12"
                Return "TD 검사 불합격"
            Case "13"
                Return "TD 검사 재측정 합격"
            Case "14"
                Return "TD 검사 재측정 불합격"
            Case "15"
                Return "재사용 TD"
            Case "16"
                Return "납땜 합격"
            Case "17"
                Return "납땜 불합격"
            Case "18"
                Return "납땜 재측정 합격"
            Case "19"
                Return "납땜 재측정 불합격"
            Case "21"
                Return "HIFU 합격"
            Case "22"
                Return "HIFU 불합격"
            Case "23"
                Return "파형검사 합격"
            Case "24"
                Return "파형검사 불합격"
            Case "25"
                Return "HIFU 재측정 합격"
            Case "26"
                Return "HIFU 재측정 불합격"
            Case "27"
                Return "파형검사 재측정 합격"
            Case "28"
                Return "파형검사 재측정 불합격"
            Case "30"
                Return "정보 입력 불합격"
            Case "31"
                Return "양산 합격"
            Case "32"
                Return "양산 합격"
            Case "41"
                Return "반품 진행"
            Case Else
                Return "NULL"
        End Select

    End Function

    ''' <summary>
    ''' Runs its steps in order, and any failure jumps to BehindError. Each database step commits on
    ''' its own, so a later failure leaves the earlier deletions in place.
    ''' </summary>
    Private Sub btnReDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReDel.Click

        ' Captured before the updates because DeleteData writes these values as the delete
        ' timestamp.
        NowDate = Format(Now, "yyyy-MM-dd") : NowTime = Format(Now, "HH:mm:ss")

        ' SerialNum is non-empty only after a successful TDRecycleFunc lookup.
        If SerialNum = String.Empty Then
            MsgBox("삭제할 데이터가 존재하지 않습니다. TD 데이터를 검색하여 주십시오.", MsgBoxStyle.Exclamation)
            GoTo BehindError
        End If

        If TestDelete(ApplyHFTestDB) = True Then
            MsgBox("삭제 도중 문제가 발생했습니다.", MsgBoxStyle.Critical)
            GoTo BehindError
        End If

        If TestDelete(ApplyRFTestDB) = True Then
            MsgBox("삭제 도중 문제가 발생했습니다.", MsgBoxStyle.Critical)
            GoTo BehindError
        End If

        ' DeleteData returns "True" or "False" as text, so it is converted back to a Boolean here.
        If CBool(DeleteData()) = True Then
            MsgBox("삭제 도중 문제가 발생했습니다.", MsgBoxStyle.Critical)
            GoTo BehindError
        End If

        ' TDData still holds the step read before the update. A TD that was already at "15"
        ' (reused) is not counted again. Example: a record at "31" is deleted, set to "15", and
        ' counted.
        If TDData(SearchList.TestStep) <> "15" Then
            If TodayCountSet(True) = True Then
                GoTo BehindError
            End If
        End If
        txbPVSN.Enabled = False
        txbPVSN.Text = "삭제 성공"
        txbPVSN.BackColor = Color.Green
        txbPVSN.Enabled = True
        txbPVSN.Focus()
        Exit Sub
BehindError:
        RunStateFunc("삭제 실패", Color.Red)
    End Sub

    ''' <summary>
    ''' Deletes every row for SerialNum in the given table. Finding no rows is treated as success.
    ''' </summary>
    Private Function TestDelete(DBTable As String) As Boolean
        DBCmd = "SELECT COUNT(PV_SN) FROM " & DBTable & " WHERE PV_SN = '" & SqlString(SerialNum) & "'"
        Dim SearchCount As Short = CShort(DBQueryScalar(DBCmd))
        If SearchCount > 0 Then
            DBCmd = "DELETE FROM " & DBTable & " WHERE PV_SN = '" & SqlString(SerialNum) & "' "
            ' DBCommand returns True on success here, so the result is inverted into this method's
            ' failure flag.
            If DBCommand(DBCmd) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Marks the cart record as reused (TestStep '15'), clears its product, manufacture and process
    ''' fields, and stores the delete date, time and previous step. It returns "True" on failure.
    ''' </summary>
    Private Function DeleteData() As String
        DBCmd = "UPDATE " & ApplyCartDB _
                & " SET TestStep = '15', Product_SN = NULL, Ct_Manufacture_Name = NULL, Ct_Manufacture_Year = NULL, " _
                & "Ct_Manufacture_Month = NULL, Ct_SN = NULL, Ct_Abroad = NULL, Ct_Agency = NULL, Ct_Frequency = NULL, " _
                & "Ct_Max_ShotCnt = NULL, Ct_Remain_ShotCnt = NULL, P0_Date = NULL, P0_Time = NULL, P0_Model = NULL, " _
                & "P0_Type = NULL, P1_Date = NULL, P1_Time = NULL, P1_Model = NULL, P1_CartType = NULL, P1_Frequency = NULL, P3_DateTime = NULL, LastQC_Date = NULL,LastQC_Time = NULL, " _
                & "Delete_Date = '" & NowDate & "', Delete_Time = '" & NowTime & "', Delete_TestStep = '" & TDData(SearchList.TestStep) & "'" _
                & " WHERE PV_SN = '" & SqlString(SerialNum) & "'"


        If DBCommand(DBCmd) = False Then
            Return CStr(True)
        Else
            Return CStr(False)
        End If


    End Function
    ''' <summary>
    ''' Writes the CountSelect totals into today's row of ApplyPD1CntDB. In mode 0 the OK and NG
    ''' columns depend on ModelCode 3, 5 or 6; in mode 1 only the recycle total is written. Any
    ''' other mode or model returns True without touching the database.
    ''' </summary>
    Private Function TodayCountUpdate() As Boolean

        Select Case NowMode
            Case 0
                If CDbl(ModelCode) = 3 Then
                    DBCmd = "UPDATE " & ApplyPD1CntDB & " SET PD1_InfoTotalCnt = '" & CountSelect(CountList.Total) & "', PD1_InfoMaxOk = '" & CountSelect(CountList.Success) & "', PD1_InfoMaxNg = '" & CountSelect(CountList.Fail) & "'" & " WHERE PD1_Date = '" & NowDate & "'"
                ElseIf CDbl(ModelCode) = 5 Then
                    DBCmd = "UPDATE " & ApplyPD1CntDB & " SET PD1_InfoTotalCnt = '" & CountSelect(CountList.Total) & "', PD1_InfoAltoOk = '" & CountSelect(CountList.Success) & "', PD1_InfoAltoNg = '" & CountSelect(CountList.Fail) & "'" & " WHERE PD1_Date = '" & NowDate & "'"
                ElseIf CDbl(ModelCode) = 6 Then
                    DBCmd = "UPDATE " & ApplyPD1CntDB & " SET PD1_InfoTotalCnt = '" & CountSelect(CountList.Total) & "', PD1_InfoEffectOk = '" & CountSelect(CountList.Success) & "', PD1_InfoEffectNg = '" & CountSelect(CountList.Fail) & "'" & " WHERE PD1_Date = '" & NowDate & "'"
                Else
                    MsgBox("수량 업데이트, 잘못된 경로입니다.", MsgBoxStyle.Critical)
                    TodayCountUpdate = True
                    Exit Function
                End If
            Case 1
                ' In recycle mode only the Total counter is stored; the Success and Fail counters
                ' are not written.
                DBCmd = "UPDATE " & ApplyPD1CntDB & " SET PD1_RecycleCnt = '" & CountSelect(CountList.Total) & "'" & " WHERE PD1_Date = '" & NowDate & "'"
            Case Else
                MsgBox("수량 업데이트, 잘못된 경로입니다.", MsgBoxStyle.Critical)
                TodayCountUpdate = True
                Exit Function
        End Select

        If DBCommand(DBCmd) = True Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Reads today's three counters into CountSelect by position in the order Total, Success, Fail.
    ''' It returns True when no row exists for NowDate or the mode or model is unknown.
    ''' </summary>
    Private Function TodayCountLoad() As Boolean


        Select Case NowMode
            Case 0
                If ModelCode = "3" Then
                    DBCmd = "SELECT " _
                            & "PD1_InfoTotalCnt,PD1_InfoMaxOk,PD1_InfoMaxNg" _
                            & " FROM " & ApplyPD1CntDB _
                            & " WHERE PD1_Date = '" & NowDate & "'"
                ElseIf ModelCode = "5" Then
                    DBCmd = "SELECT" _
                            & " PD1_InfoTotalCnt,PD1_InfoAltoOk,PD1_InfoAltoNg" _
                            & " FROM " & ApplyPD1CntDB _
                            & " WHERE PD1_Date = '" & NowDate & "'"
                ElseIf ModelCode = "6" Then
                    DBCmd = "SELECT" _
                            & " PD1_InfoTotalCnt,PD1_InfoEffectOk,PD1_InfoEffectNg" _
                            & " FROM " & ApplyPD1CntDB _
                            & " WHERE PD1_Date = '" & NowDate & "'"
                Else
                    MsgBox("수량 카운터 잘못된 경로입니다.", MsgBoxStyle.Critical)
                    Return True
                End If
            Case 1
                ' The two literal '0' columns give the recycle query the same three-column shape
                ' as the product queries, so the loop below can read the same positions.
                DBCmd = "SELECT" _
                            & " PD1_RecycleCnt,'0','0'" _
                            & " FROM " & ApplyPD1CntDB _
                            & " WHERE PD1_Date = '" & NowDate & "'"
            Case Else
                MsgBox("수량 카운터 잘못된 경로입니다.", MsgBoxStyle.Critical)
                Return True
        End Select

        ' A missing row for today returns True and leaves CountSelect unchanged.
        If DBQueryReader(DBCmd) <> 0 Then
            For i As Integer = 0 To CountList.maxCount - 1
                CountSelect(i) = CInt(sqlDataQuery(i))
            Next
        Else
            Return True
        End If

        Return False
    End Function

End Class
