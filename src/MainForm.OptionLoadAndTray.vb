Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Reads Config\&lt;name&gt;.ini, with the name taken from SaveName(LoadType), and fills the
    ''' controls from it. MainForm_Load calls it for Info, then Config, then Print. Each field in
    ''' the file must end with its separator, because a field is cut at the next separator; text
    ''' after the last separator is ignored. A bad value in one field shows a message and leaves
    ''' that control as it was, and the loop goes on. Any exception ends the whole load with one
    ''' message.
    ''' </summary>
    Private Sub OptionLoad(LoadType As Short)
        Try
            Dim SaveData As String = String.Empty
            Dim NowPath = System.AppDomain.CurrentDomain.BaseDirectory + "\Config"
            Dim DirData As String
            Dim FileData As String
            Dim TempData As String

            ' Dir$ returns an empty string when the folder does not exist, so the folder is
            ' created before the first save or load.
            DirData = Dir$(NowPath, FileAttribute.Directory)
            If DirData = "" Then
                MkDir(NowPath)
            End If

            FileData = NowPath + "\" + SaveName(LoadType) + ".ini"
            If System.IO.File.Exists(FileData) Then
                SaveData = System.IO.File.ReadAllText(FileData, System.Text.Encoding.UTF8)

                ' An empty file changes nothing, so the controls keep the values set before the
                ' load.
                If Not SaveData = "" Then
                    Select Case LoadType
                        Case SaveList.Info
                            Dim TempLine As String
                            Dim TempGrid() As Object

                            dgvDataSet.Rows.Clear()
                            ' Each setup row ends with "@" and each cell ends with "|". For
                            ' "A|B|@C|D|@", Split gives three parts, so UBound is 2 and the loop
                            ' runs twice. Step -1 only counts the passes: each pass takes the
                            ' first record that remains, so rows keep their file order.
                            For i = UBound(Split(SaveData, "@")) - 1 To 0 Step -1
                                TempLine = Mid(SaveData, 1, InStr(SaveData, "@") - 1)
                                ' The number of cells is the number of "|" marks. "A|B|" gives
                                ' UBound 2, so TempGrid holds two cells, A and B.
                                ReDim TempGrid(UBound(Split(TempLine, "|")) - 1)
                                SaveData = Mid(SaveData, InStr(SaveData, "@") + 1, SaveData.Length)
                                For j = 0 To UBound(Split(TempLine, "|")) - 1
                                    TempGrid(j) = Mid(TempLine, 1, InStr(TempLine, "|") - 1)
                                    TempLine = Mid(TempLine, InStr(TempLine, "|") + 1, TempLine.Length)
                                Next
                                dgvDataSet.Rows.Add(TempGrid)
                            Next
                            cboPDInfo.Items.Clear()
                            ' The grid's last row is left out of the combo, so only the rows
                            ' before it are listed. LoadExitReset runs unless the grid has exactly
                            ' one row.
                            If dgvDataSet.Rows.Count - 2 = -1 Then
                            Else
                                For k = 0 To dgvDataSet.Rows.Count - 2
                                    cboPDInfo.Items.Add(dgvDataSet.Rows(k).Cells(0).Value.ToString)
                                Next
                                LoadExitReset()
                            End If
                        Case SaveList.Config
                            ' Config fields are read by position: company, print count, COM port,
                            ' mode, Alto flag, tray count, serial check count. An eighth field
                            ' stops the load.
                            For i = 0 To UBound(Split(SaveData, "|")) - 1
                                TempData = Mid(SaveData, 1, InStr(SaveData, "|") - 1)
                                SaveData = Mid(SaveData, InStr(SaveData, "|") + 1, SaveData.Length)
                                Select Case i
                                    Case 0
                                        txbOpCompany.Text = TempData
                                    Case 1
                                        If IsNumeric(TempData) Then
                                            ' The print count is kept only from 1 to 3. TempData
                                            ' is compared as a number here because IsNumeric has
                                            ' passed.
                                            If TempData < 4 And TempData > 0 Then
                                                nudPtCount.Value = TempData
                                            Else
                                                MsgBox("인쇄 수량 범위와 맞지 않습니다.", vbCritical)
                                            End If
                                        Else
                                            MsgBox("잘못된 인쇄 수량입니다.", vbCritical)
                                        End If
                                    Case 2
                                        Call LoadComportName()
                                        Dim PortFound As Boolean = False
                                        ' Each port is selected in turn until one matches the
                                        ' saved name. Setting SelectedIndex from code does not
                                        ' raise SelectionChangeCommitted, so this load does not
                                        ' set OptionChange.
                                        For j = 0 To cboComPort.Items.Count - 1
                                            cboComPort.SelectedIndex = j
                                            If TempData = cboComPort.SelectedItem Then
                                                PortFound = True
                                                Call OpenSerial(TempData)
                                                Exit For
                                            End If
                                        Next
                                        ' When the saved port is not present, the combo is left
                                        ' empty with the prompt, as cmdSerial_Click leaves it.
                                        If Not PortFound Then
                                            cboComPort.SelectedIndex = -1
                                            cboComPort.Text = "SELECT!"
                                        End If
                                    Case 3
                                        ' The saved text is compared with the ModeList values, so
                                        ' "0" selects product input and "1" selects recycle.
                                        ' Checking a radio runs rdbPD2_CheckedChanged, which sets
                                        ' NowMode and loads that mode's counts. rdbPD2 is already
                                        ' checked by MainForm_Load, so checking it again raises no
                                        ' event.
                                        Select Case TempData
                                            Case ModeList.Prod_Input
                                                rdbPD2.Checked = True
                                            Case ModeList.TDRecycle
                                                rdbRecycle.Checked = True
                                            Case Else
                                                MsgBox("Mode Load, 잘못된 경로입니다.", vbCritical)
                                        End Select
                                    Case 4
                                        ' The saved text must convert to a Boolean, such as "True"
                                        ' or "False". Any other text throws and ends the load in
                                        ' the Catch.
                                        ckbOpAlto.Checked = TempData
                                    Case 5
                                        If IsNumeric(TempData) Then
                                            ' Tray counts from 5 to 12 are kept. RegNumber is
                                            ' resized to match, for example 8 trays give indices 0
                                            ' to 7. Twelve is the most tray columns that
                                            ' ResetTrayData clears.
                                            If TempData < 13 And TempData > 4 Then
                                                nudTray.Value = TempData
                                                ReDim RegNumber(nudTray.Value - 1)
                                            Else
                                                MsgBox("Tray 수량 범위와 맞지 않습니다.", vbCritical)
                                            End If
                                        Else
                                            MsgBox("잘못된 Tray 수량입니다.", vbCritical)
                                        End If
                                    Case 6
                                        If IsNumeric(TempData) Then
                                            ' Serial check counts from 1 to 20 are kept.
                                            If TempData < 21 And TempData > 0 Then
                                                nudSerialCheck.Value = TempData
                                            Else
                                                MsgBox("Serial 확인 횟수에 대한 데이터가 맞지 않습니다.", vbCritical)
                                            End If
                                        Else
                                            MsgBox("잘못된 Serial 확인 횟수입니다.", vbCritical)
                                        End If
                                    Case Else
                                        MsgBox("불필요한 데이터가 존재합니다. 저장 내용을 확인하여 주십시오.", vbCritical)
                                        Exit Sub
                                End Select
                            Next
                        Case SaveList.Print
                            ' Print holds twelve fields in a fixed order: four for the box label,
                            ' three for the warranty label, then five for the product label.
                            For i = 0 To UBound(Split(SaveData, "|")) - 1
                                TempData = Mid(SaveData, 1, InStr(SaveData, "|") - 1)
                                SaveData = Mid(SaveData, InStr(SaveData, "|") + 1, SaveData.Length)
                                Select Case i
                                    Case 0
                                        txbPtBox_Name.Text = TempData
                                    Case 1
                                        txbPtBox_Label.Text = TempData
                                    Case 2
                                        txbPtBox_Val1.Text = TempData
                                    Case 3
                                        txbPtBox_Val2.Text = TempData
                                    Case 4
                                        txbPtWar_Name.Text = TempData
                                    Case 5
                                        txbPtWar_Label.Text = TempData
                                    Case 6
                                        txbPtWar_Val1.Text = TempData
                                    Case 7
                                        txbPtProd_Name.Text = TempData
                                    Case 8
                                        txbPtProd_Label.Text = TempData
                                    Case 9
                                        txbPtProd_Val1.Text = TempData
                                    Case 10
                                        txbPtProd_Val2.Text = TempData
                                    Case 11
                                        txbPtProd_Date.Text = TempData
                                    Case Else
                                        MsgBox("불필요한 데이터가 존재합니다. 저장 내용을 확인하여 주십시오.", vbCritical)
                                        Exit Sub
                                End Select
                            Next
                        Case Else
                            MsgBox("잘못된 데이터가 존재합니다. 저장 내용을 확인하여 주십시오.", vbCritical)
                            Exit Sub
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox("불러오는 도중 오류가 발생하였습니다." + vbCrLf + ex.Message, vbCritical)
        End Try
    End Sub

    Private Sub rdbAllPnt_CheckedChanged(sender As Object, e As EventArgs) Handles rdbAllPnt.CheckedChanged, rdbEachPnt.CheckedChanged
        ' This handler serves both radios, and each reads rdbAllPnt, so the two events of one
        ' switch give the same result. "All" locks the per-label group with every label on. "Each"
        ' unlocks it with every label off, so the user picks labels again.
        If rdbAllPnt.Checked Then
            gbPrintEach.Enabled = False
            ckbBoxPnt.Checked = True
            ckbWarPnt.Checked = True
            ckbProdPnt.Checked = True
        Else
            gbPrintEach.Enabled = True
            ckbBoxPnt.Checked = False
            ckbWarPnt.Checked = False
            ckbProdPnt.Checked = False
        End If
    End Sub

    Private Sub btnPtBox_Ch1_Click(sender As Object, e As EventArgs) Handles btnPtBox_Ch1.Click, btnPtProd_Ch1.Click, btnPtWar_Ch1.Click
        ' The guard stops the copy when the printer grid has exactly one row.
        If dgvPrinter.Rows.Count - 2 = -1 Then
            MsgBox("연결된 프린터 항목을 알 수 없습니다." + vbCrLf + " 연결을 확인하여 주십시오.", vbCritical)
        Else

            Dim TempSelect As DataGridViewRow = dgvPrinter.SelectedRows(0)
            Dim TempData As String = TempSelect.Cells(0).Value.ToString
            ' The button's name tells which label's printer box receives the name from cell 0 of
            ' the selected printer row.
            Select Case CType(sender, Button).Name

                Case "btnPtBox_Ch1"
                    txbPtBox_Name.Text = TempData
                Case "btnPtWar_Ch1"
                    txbPtWar_Name.Text = TempData
                Case "btnPtProd_Ch1"
                    txbPtProd_Name.Text = TempData
                Case Else
                    MsgBox("잘못된 경로입니다.", vbCritical)
                    Exit Sub
            End Select
        End If
    End Sub

    Private Sub btnPtBox_Ch2_Click(sender As Object, e As EventArgs) Handles btnPtBox_Ch2.Click, btnPtProd_Ch2.Click, btnPtWar_Ch2.Click
        ' "fail" is the cancel result of OpenFile. A chosen file comes back as a full path, so it
        ' cannot equal this text.
        Dim TempData As String = OpenFile()

        If Not TempData = "fail" Then
            Select Case CType(sender, Button).Name

                Case "btnPtBox_Ch2"
                    txbPtBox_Label.Text = TempData
                Case "btnPtWar_Ch2"
                    txbPtWar_Label.Text = TempData
                Case "btnPtProd_Ch2"
                    txbPtProd_Label.Text = TempData
                Case Else
                    MsgBox("잘못된 경로입니다.", vbCritical)
                    Exit Sub
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Lets the user pick a .lbx label file and returns its full path, or "fail" when the dialog is
    ''' not confirmed.
    ''' </summary>
    Private Function OpenFile() As String
        Dim OFData As New OpenFileDialog

        OFData.Title = "라벨 파일 주소 불러오기"
        OFData.FileName = ""
        OFData.Filter = "라벨 파일(*.lbx) | *.lbx"

        If OFData.ShowDialog() = DialogResult.OK Then
            Return OFData.FileName
        Else
            Return "fail"
        End If
    End Function

    ''' <summary>
    ''' Records one result in today's counts and returns True, with a message, on the first step
    ''' that fails. Create and Load run before the change, so the increment applies to the stored
    ''' counts and not to stale values in memory. Update writes the counts back before the boxes are
    ''' refreshed.
    ''' </summary>
    Private Function TodayCountSet(OkNg As Boolean) As Boolean
        If TodayCountCreate() Then
            MsgBox("수량 카운터를 생성하는 도중 오류가 발생하였습니다.", vbCritical)
            Return True
        End If

        If TodayCountLoad() Then
            MsgBox("수량 카운터를 불러오는 도중 오류가 발생하였습니다.", vbCritical)
            Return True
        End If

        Call CountUpdate(OkNg)
        If TodayCountUpdate() Then
            MsgBox("수량 카운터를 업데이트하는 도중 오류가 발생하였습니다.", vbCritical)
            Return True
        End If

        Call CountSetting()

        Return False
    End Function

    ''' <summary>
    ''' In product mode every result adds to Total. A pass adds to Success, and when TDData's
    ''' TestStep is "30" it also takes one from Fail. For example, Total 10, Success 7 and Fail 3
    ''' become 11, 8 and 2 after such a pass. Recycle mode counts passes only, in Total.
    ''' </summary>
    Private Sub CountUpdate(OkNg As Object)
        Select Case NowMode
            Case ModeList.Prod_Input
                CountSelect(CountList.Total) += 1
                If OkNg = True Then
                    If TDData(SearchList.TestStep) = "30" Then
                        CountSelect(CountList.Fail) -= 1
                    End If
                    CountSelect(CountList.Success) += 1
                Else
                    CountSelect(CountList.Fail) += 1
                End If
            Case ModeList.TDRecycle
                If OkNg = True Then
                    CountSelect(CountList.Total) += 1
                End If
            Case Else
                MsgBox("수량 카운터 출력 잘못된 경로입니다.", vbCritical)
        End Select

    End Sub

    ''' <summary>
    ''' Product mode shows all three counts; recycle mode shows only Total in its own box.
    ''' </summary>
    Private Sub CountSetting()
        Select Case NowMode
            Case ModeList.Prod_Input
                txbAllCount.Text = CountSelect(CountList.Total)
                txbSucCount.Text = CountSelect(CountList.Success)
                txbFailCount.Text = CountSelect(CountList.Fail)
            Case ModeList.TDRecycle
                txbDayCount.Text = CountSelect(CountList.Total)
            Case Else
                MsgBox("수량 카운터 출력 잘못된 경로입니다.", vbCritical)
        End Select
    End Sub

    ''' <summary>
    ''' Fills dgvNowReg with the newest LimitWhile products whose TestStep is above '30', newest
    ''' first. Each product gives three values: serial, date and time.
    ''' </summary>
    Private Sub NowRegCheck()
        Try
            Dim TempData(2) As String

            dgvNowReg.Rows.Clear()
            DBCmd = "SELECT Product_SN,DATE_FORMAT(P3_DateTime,'%Y-%m-%d') AS d, DATE_FORMAT(P3_DateTime,'%H:%i:%s') AS t " + _
                    "FROM " + ApplyCartDB + " WHERE TestStep > '30' ORDER BY P3_DateTime DESC LIMIT " & LimitWhile & ""

            If DBQueryReader(DBCmd) Then
                ' sqlDataQuery is read as a flat list, three values per row. A row is added when
                ' its third value arrives, so 6 values give 2 rows, and a trailing incomplete
                ' group is dropped.
                For i = 0 To sqlDataQuery.Length - 1
                    TempData(i Mod 3) = sqlDataQuery(i)
                    If i Mod 3 = 2 Then
                        dgvNowReg.Rows.Add(TempData)
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox("등록 현황 오류 발생 ! " + vbCrLf + ex.Message)
        End Try
    End Sub

    Private Sub btnPtRefresh_Click(sender As Object, e As EventArgs) Handles btnPtRefresh.Click
        BrotherPrint.List_Refresh(dgvPrinter)
    End Sub

    Private Sub MainForm_Click(sender As Object, e As EventArgs) Handles MyBase.Click
        txbPVSN.Focus()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        ' The button is disabled while the reset runs, so a second click cannot start another
        ' reset before this one ends.
        btnReset.Enabled = False
        ' Timers and the worker flag are stopped first, so no running step writes to the form
        ' during the reset.
        TimerFalse()
        Call StepReset()
        Call ValueReset()


        txbPDNum.Text = ClassCode
        ' Emptying the scan box makes txbPVSN_TextChanged clear ScanTyped, so ScanTimer starts no
        ' search.
        txbPVSN.Text = ""
        txbPVSN.BackColor = Color.White

        Call NowRegCheck()
        Call StartCountSetting()
        btnReset.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables RunTimer and raises ThreadStop; whatever code reads ThreadStop must check it to
    ''' stop.
    ''' </summary>
    Private Sub TimerFalse()
        RunTimer.Enabled = False
        ThreadStop = True
    End Sub

    Private Sub txbPVSN_KeyDown(sender As Object, e As KeyEventArgs) Handles txbPVSN.KeyDown
        ' Enter starts a search only with 자동측정 off; with it on, ScanTimer_Tick starts the search
        ' instead.
        If chbAutoMeasure.Checked = False Then
            If e.KeyCode = Keys.Enter Then btnEnter_Click(sender, New EventArgs)
        End If
    End Sub

    Private Sub ckbDBServer_CheckedChanged(sender As Object, e As EventArgs) Handles ckbDBServer.CheckedChanged
        Call ServerChanger(ckbDBServer.Checked)
    End Sub

    ''' <summary>
    ''' Sets up the serial numbers of the trays for the current setup and month. It either keeps the
    ''' stored tray state or writes a new run of numbers, then shows the trays. Year and month go in
    ''' as numbers, so a month written "07" is passed as 7 to every query.
    ''' </summary>
    Private Sub TraySerialSetting()
        Dim TraySetSuccess As Boolean = False

        Dim NowYear As Short = Format(Now, "yy")
        Dim NowMonth As Short = Format(Now, "MM")

        Call TrayDataReset()

        ' With no stored row for this month, a new one is inserted first. When the stored tray
        ' state is kept, TraySetSuccess stays False and the trays are only shown.
        If BeforeTrayData(NowYear, NowMonth) Then
            If BeforeTrayLoad(NowYear, NowMonth) Then
                If Not BeforeTrayState() Then
                    TraySetSuccess = True
                End If
            Else
                TraySetSuccess = True
            End If
        Else
            If NewInfoRegData(NowYear, NowMonth) Then
                MsgBox("데이터베이스에 데이터를 생성할 수 없습니다.", vbCritical)
                Exit Sub
            Else
                TraySetSuccess = True
            End If
        End If

        If TraySetSuccess Then
            ' The next number follows the highest MaxNum stored for this setup and month. "False"
            ' means the query failed, and "0" means no tray run exists yet.
            Dim MinSerial As String = SerialMaxSearch(NowYear, NowMonth)
            If MinSerial = "False" Then Exit Sub
            If MinSerial = "0" Then
                ' With no tray run yet, the search falls back to the highest cartridge serial. If
                ' none exists either, numbering starts from ClassCode and ColorCode followed by
                ' "0000".
                MinSerial = CtNumMaxSearch(NowYear, NowMonth)
                If MinSerial = "NULL" Then
                    Exit Sub
                ElseIf MinSerial = "0" Then
                    MinSerial = ClassCode + ColorCode + "0000"
                End If
            End If
            ' For example, ClassCode "1" and ColorCode "2" give "120000", so the first tray gets
            ' 120001. A stored MaxNum of 120012 gives 120013.
            MinSerial = Val(MinSerial) + 1

            If MAXResultSetting(MinSerial, NowYear, NowMonth) Then Exit Sub
        End If

        Call TrayNowState()
    End Sub

    Private Sub TrayDataReset()
        txbTrayMax.Text = String.Empty
        txbTrayMin.Text = String.Empty
        txbNowNum.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Returns the highest matching cartridge serial as text. It returns "0" when none exists and
    ''' "NULL" after a failed query. TDUseCompare chooses the cartridge table or the non-TD table.
    ''' Only serials above 100000 that start with ClassCode and ColorCode count, with the model and
    ''' type taken from the setup boxes; a 'SET' type also matches.
    ''' </summary>
    Private Function CtNumMaxSearch(NowYear As Short, NowMonth As Short) As String
        If TDUseCompare Then
            DBCmd = "SELECT IFNULL(max(Ct_SN),0) FROM " + ApplyCartDB + " WHERE Ct_Manufacture_Year = '" & NowYear & "' AND Ct_Manufacture_Month = '" & NowMonth & "' AND Ct_SN LIKE '" + ClassCode + ColorCode + "%' AND Ct_Model = @Model AND Ct_SN > 100000 AND (Ct_Type = @Type OR Ct_Type = 'SET')"
        Else
            DBCmd = "SELECT IFNULL(max(Ct_SN),0) FROM " + ApplyNonTDDB + " WHERE Ct_Manufacture_Year = '" & NowYear & "' AND Ct_Manufacture_Month = '" & NowMonth & "' AND Ct_SN LIKE '" + ClassCode + ColorCode + "%' AND Ct_Model = @Model AND Ct_SN > 100000 AND (Ct_Type = @Type OR Ct_Type = 'SET')"
        End If

        Dim CTMAX As String = DBQueryScalar(DBCmd, New MySql.Data.MySqlClient.MySqlParameter("@Model", txbPDModel.Text), New MySql.Data.MySqlClient.MySqlParameter("@Type", txbPDType.Text))

        If CTMAX = "False" Then
            MsgBox("최대값을 불러올 수 없습니다.", vbCritical)
            Return "NULL"
        ElseIf CTMAX = "" Then
            Return "0"
        Else
            Return CTMAX
        End If
    End Function

    ''' <summary>
    ''' Inserts this user's state row for the setup, year and month. It returns True on failure,
    ''' which inverts DBCommand's result.
    ''' </summary>
    Private Function NewInfoRegData(NowYear As Short, NowMonth As Short) As Boolean
        DBCmd = "INSERT INTO telranorTesterDB.telranorInfoRegStateTbl(UserID,ModelNum,TypeNum,ColorNum,UsageNum,CreateYear,CreateMonth) VALUES('" & IDName & "','" & ModelCode & "','" & TypeCode & "','" & ColorCode & "','" & ClassCode & "','" & NowYear & "','" & NowMonth & "')"

        If DBCommand(DBCmd) Then
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' Writes one consecutive serial per tray and stores the last one as MaxNum. It returns False
    ''' on success. For 5 trays starting at 120013, the trays get 120013 to 120017 and MaxNum
    ''' becomes 120017.
    ''' </summary>
    Private Function MAXResultSetting(MinResult As String, NowYear As Short, NowMonth As Short) As Boolean
        Dim TrayMax As Int32 = Convert.ToInt32(nudTray.Value - 1)

        ReDim TrayData(TrayDataList.maxList - 1, TrayMax)

        ' All twelve tray columns are cleared first, so trays above the current count do not keep
        ' numbers from an earlier, larger run.
        If ResetTrayData(NowYear, NowMonth) Then
            Return True
        End If

        For i = 0 To TrayMax
            TrayData(TrayDataList.NumData, i) = MinResult
            TrayData(TrayDataList.State, i) = "0"
            If TrayDataUpdate(i, NowYear, NowMonth) Then
                MsgBox("Tray Data를 입력하는 도중 오류가 발생하였습니다.", vbCritical)
                Return True
            End If
            ' TrayMaxUpdate returns True on success, the reverse of the other update helpers, so
            ' here True leads to a False result.
            If i = TrayMax Then
                If TrayMaxUpdate(i, NowYear, NowMonth) Then
                    Return False
                Else
                    MsgBox("Serial Number 를 DB에 입력하지 못했습니다.", vbCritical)
                    Return True
                End If
            Else
                ' MinResult is text, so "+= 1" adds as a number and stores the sum back as text,
                ' for example "120013" becomes "120014".
                MinResult += 1
            End If
        Next

        MsgBox("Data를 전부 다 처리하지 못했습니다.", vbCritical)

        Return True
    End Function

    ''' <summary>
    ''' Stores the given tray's number as MaxNum on this user's row. Unlike the other helpers, it
    ''' returns True when the update succeeds.
    ''' </summary>
    Private Function TrayMaxUpdate(TrayNumber As Integer, NowYear As Short, NowMonth As Short) As Boolean
        DBCmd = "UPDATE telranorTesterDB.telranorInfoRegStateTbl SET MaxNum = '" & TrayData(TrayDataList.NumData, TrayNumber) & "' WHERE UserID = '" & IDName & "' AND ModelNum = '" & ModelCode & "' AND TypeNum = '" & TypeCode & "' AND " & "ColorNum = '" & ColorCode & "' AND UsageNum = '" & ClassCode & "' AND CreateYear = '" & NowYear & "' AND CreateMonth = '" & NowMonth & "'"

        If DBCommand(DBCmd) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Tray index 0 maps to the columns Tray1Num and Tray1State, so column numbers are the index
    ''' plus one. It returns True on failure.
    ''' </summary>
    Private Function TrayDataUpdate(UpdateData As Short, NowYear As Short, NowMonth As Short) As Boolean
        Dim TempTrayNumber As String = UpdateData + 1
        Dim TempData As String = "Tray" & TempTrayNumber & "Num = '" & TrayData(TrayDataList.NumData, UpdateData) & "', Tray" & TempTrayNumber & "State = '" & TrayData(TrayDataList.State, UpdateData) & "'"
        DBCmd = "UPDATE telranorTesterDB.telranorInfoRegStateTbl SET " & TempData & " WHERE UserID = '" & IDName & "' AND ModelNum = '" & ModelCode & "' AND TypeNum = '" & TypeCode & "' AND ColorNum = '" & ColorCode & "' AND UsageNum = '" & ClassCode & "' AND CreateYear = '" & NowYear & "' AND CreateMonth = '" & NowMonth & "'"

        If DBCommand(DBCmd) Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Clears MaxNum and the Num and State columns of Tray1 to Tray12 on this user's row. It
    ''' returns True on failure.
    ''' </summary>
    Private Function ResetTrayData(NowYear As Short, NowMonth As Short) As Boolean
        DBCmd = "UPDATE telranorTesterDB.telranorInfoRegStateTbl SET MaxNum = 0, Tray1Num = 0, Tray1State = 0, Tray2Num = 0, Tray2State = 0, Tray3Num = 0, Tray3State = 0, Tray4Num = 0, Tray4State = 0, Tray5Num = 0, Tray5State = 0, Tray6Num = 0, Tray6State = 0, Tray7Num = 0, Tray7State = 0, Tray8Num = 0, Tray8State = 0, Tray9Num = 0, Tray9State = 0, Tray10Num = 0, Tray10State = 0, Tray11Num = 0, Tray11State = 0, Tray12Num = 0, Tray12State = 0 " + _
                "WHERE UserID = '" & IDName & "' AND ModelNum = '" & ModelCode & "' AND TypeNum = '" & TypeCode & "' AND ColorNum = '" & ColorCode & "' AND UsageNum = '" & ClassCode & "' AND CreateYear = '" & NowYear & "' AND CreateMonth = '" & NowMonth & "'"

        If DBCommand(DBCmd) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Has no UserID filter, so the highest MaxNum of any user with this setup and month is
    ''' returned. The scalar result is passed back unchanged, including "False" on failure.
    ''' </summary>
    Private Function SerialMaxSearch(NowYear As Short, NowMonth As Short) As String
        DBCmd = "SELECT ifnull(max(MaxNum),0) FROM telranorTesterDB.telranorInfoRegStateTbl WHERE ModelNum = '" & ModelCode & "' AND TypeNum = '" & TypeCode & "' AND ColorNum = '" & ColorCode & "' AND UsageNum = '" & ClassCode & "' AND CreateYear = '" & NowYear & "' AND CreateMonth = '" & NowMonth & "'"
        Return DBQueryScalar(DBCmd)
    End Function

End Class
