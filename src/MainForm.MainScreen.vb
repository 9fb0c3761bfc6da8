Imports System.IO.Ports
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "제품 설정 목록"
    ''' <summary>
    ''' The setup combos show the names; the codes at the same index go into ModelCode, TypeCode
    ''' and ColorCode. Model codes 3, 5 and 6 select the Max, Alto and Effect count columns.
    ''' </summary>
    Private ReadOnly ModelName() As String = {"MAX", "ALTO", "EFFECT"}
    Private ReadOnly ModelNumber() As String = {"3", "5", "6"}
    Private ReadOnly TypeName() As String = {"SET", "CART"}
    Private ReadOnly TypeNumber() As String = {"1", "2"}
    Private ReadOnly ColorName() As String = {"WHITE", "BLACK"}
    Private ReadOnly ColorNumber() As String = {"1", "2"}

    Dim ScanTyped As Boolean
#End Region

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReDim TDData(SearchList.maxList - 1)
        ReDim CountSelect(CountList.maxCount - 1)
        SaveName = {SaveList.Info.ToString, SaveList.Config.ToString, SaveList.Print.ToString}
        ' Check box, printer-name box and label-file box of each label, in PrintList order.
        PrintUseCkb(PrintList.BoxCode) = ckbBoxPnt : PrintUseTxb(PrintList.BoxCode) = txbPtBox_Name : PrintUseZip(PrintList.BoxCode) = txbPtBox_Label
        PrintUseCkb(PrintList.Warranty) = ckbWarPnt : PrintUseTxb(PrintList.Warranty) = txbPtWar_Name : PrintUseZip(PrintList.Warranty) = txbPtWar_Label
        PrintUseCkb(PrintList.ProdLabel) = ckbProdPnt : PrintUseTxb(PrintList.ProdLabel) = txbPtProd_Name : PrintUseZip(PrintList.ProdLabel) = txbPtProd_Label
        IDName = LoginForm.UserInfo.UserID

        ' Class codes 1 to 6 in ClassList order, the order of cboRegClass's items.
        ClassNumber = {1, 2, 3, 4, 5, 6}
        cboRegModel.Items.AddRange(ModelName)
        cboRegType.Items.AddRange(TypeName)
        cboRegColor.Items.AddRange(ColorName)

        ' Product input is in force unless Config.ini saved another mode; checking a mode loads its
        ' counts.
        rdbPD2.Checked = True
        For index As Short = 0 To SaveList.MaxSave - 1
            OptionLoad(index)
        Next
        Print_Activate()
        NowRegCheck()
        NowTimer.Start()
    End Sub

    Private Sub NowTimer_Tick(sender As Object, e As EventArgs) Handles NowTimer.Tick
        lblTime.Text = Format(Now, "yyyy-MM-dd tt hh:mm:ss")
    End Sub

    Private Sub cmdSerial_Click(sender As Object, e As EventArgs) Handles cmdSerial.Click
        LoadComportName()
        cboComPort.Text = "SELECT!"
    End Sub

    Private Sub cboComPort_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboComPort.SelectionChangeCommitted
        If cboComPort.SelectedIndex = -1 Then Exit Sub
        OpenSerial(cboComPort.SelectedItem)
        OptionChange = True
    End Sub

    Private Sub chbUseBarcode_CheckedChanged(sender As Object, e As EventArgs) Handles chbUseBarcode.CheckedChanged
        ' Watching starts with nothing pending.
        ScanTyped = False
        ScanTimer.Enabled = chbUseBarcode.Checked
        txbPVSN.Focus()
    End Sub

    Private Sub txbPVSN_TextChanged(sender As Object, e As EventArgs) Handles txbPVSN.TextChanged
        ' RunStateFunc disables the box while it writes a status: only typed text is a scan, and
        ' an emptied box is none.
        ScanTyped = txbPVSN.Enabled And txbPVSN.Text <> ""
        InputCnt = 0
    End Sub

    ''' <summary>
    ''' With 자동측정, Enter is ignored: a scan starts the search once its text has stopped changing
    ''' for InputCntVal ticks.
    ''' </summary>
    Private Sub ScanTimer_Tick(sender As Object, e As EventArgs) Handles ScanTimer.Tick
        If Not (ScanTyped And chbAutoMeasure.Checked) Then Exit Sub
        InputCnt += 1
        If InputCnt < InputCntVal Then Exit Sub
        ScanTyped = False
        btnEnter_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Logs the account out, so that it can log in again, and ends the program: LoginForm is the
    ''' application's main form.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        TimerFalse()
        DBCommand("UPDATE " & LoginDB & " SET NowState = '0' WHERE UserID = @UserID", New MySqlParameter("@UserID", IDName))
        Me.Close()
        LoginForm.Close()
    End Sub

    Private Sub btnEnter_Click(sender As Object, e As EventArgs) Handles btnEnter.Click
        Select Case NowMode
            Case ModeList.Prod_Input
                ProdInputFunc(sender, e, txbPVSN.Text)
            Case ModeList.TDRecycle
                ' A TD to recycle is looked up in the cartridge table, as TDSearch and DeleteData use.
                TDUseCompare = True
                TDRecycleFunc(sender, e, txbPVSN.Text)
        End Select
    End Sub

    ''' <summary>
    ''' The checked mode sets NowMode, shows its panel and today's counts, and points TDDataTxb at
    ''' its nine boxes in SearchList order.
    ''' </summary>
    Private Sub rdbPD2_CheckedChanged(sender As Object, e As EventArgs) Handles rdbPD2.CheckedChanged, rdbRecycle.CheckedChanged
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        pnMaxInput.Visible = rdbPD2.Checked
        pnRecycle.Visible = rdbRecycle.Checked
        If rdbPD2.Checked Then
            NowMode = ModeList.Prod_Input
            ' gbInputTD has one box for TestDate and Capacitor_FW; the firmware read overwrites it.
            TDDataTxb = {txbTDStep, txbTDPower, txbTDDepth, txbTDNum, txbTDIDate, txbTDFreq, txbPDVersion, txbPDVersion, txbTDGrade}
        Else
            NowMode = ModeList.TDRecycle
            TDDataTxb = {txbReOrder, txbRePower, txbReMotor, txbReSerial, txbReInput, txbReFreq, txbReTest, txbReCValue, txbReGrade}
        End If
        StartCountSetting()
    End Sub

    Private Sub LoadComportName()
        cboComPort.Items.Clear()
        For Each PortName As String In SerialPort.GetPortNames()
            cboComPort.Items.Add(PortName)
        Next
    End Sub

    Private Sub OpenSerial(PortName As String)
        Try
            If PortSerial.IsOpen Then PortSerial.Close()
            PortSerial.PortName = PortName
            PortSerial.Open()
        Catch ex As Exception
            MsgBox("통신 포트를 열 수 없습니다. 연결을 확인하여 주십시오." & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
        If PortSerial.IsOpen Then
            lbState.Text = "ON"
            lbState.BackColor = Color.Lime
        Else
            lbState.Text = "OFF"
            lbState.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Shows today's counts of the current mode. In product mode they are per model, so nothing is
    ''' shown before a setup is chosen.
    ''' </summary>
    Private Sub StartCountSetting()
        NowDate = Format(Now, "yyyy-MM-dd")
        If NowMode = ModeList.Prod_Input And String.IsNullOrEmpty(ModelCode) Then Exit Sub
        If TodayCountCreate() Then Exit Sub
        If TodayCountLoad() Then Exit Sub
        CountSetting()
    End Sub

    ''' <summary>
    ''' True when the setup row holds a model, type or colour name that has no code.
    ''' </summary>
    Private Function ColorSet(Row As Integer) As Boolean
        Dim ModelIndex As Integer = Array.IndexOf(ModelName, dgvDataSet.Rows(Row).Cells(1).Value)
        Dim TypeIndex As Integer = Array.IndexOf(TypeName, dgvDataSet.Rows(Row).Cells(2).Value)
        Dim ColorIndex As Integer = Array.IndexOf(ColorName, dgvDataSet.Rows(Row).Cells(5).Value)
        If ModelIndex = -1 Or TypeIndex = -1 Or ColorIndex = -1 Then Return True

        ModelCode = ModelNumber(ModelIndex)
        TypeCode = TypeNumber(TypeIndex)
        ColorCode = ColorNumber(ColorIndex)
        TDUseCompare = True
        Return False
    End Function

    Private Sub cboRegModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRegModel.SelectedIndexChanged
        pnRegType.Enabled = Not cboRegModel.SelectedIndex = -1
    End Sub

    Private Sub cboRegType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRegType.SelectedIndexChanged
        pnRegColor.Enabled = Not cboRegType.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Auto mode: the tray's current number becomes SerialNum and ProdCode. True, with a message,
    ''' when the tray has no number left or the serial is already used.
    ''' </summary>
    Private Function SerialUseCheck() As Boolean
        If Not IsNumeric(txbNowNum.Text) Then
            MsgBox("Tray에 남은 시리얼 번호가 없습니다. Tray를 확인하여 주십시오.", MsgBoxStyle.Exclamation)
            Return True
        End If
        SerialNum = txbNowNum.Text
        ProdCode = txbNowNum.Text
        If Not CreateSerialCompare(SerialNum) Then
            MsgBox("이미 사용된 시리얼 번호입니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
            Return True
        End If
        Return False
    End Function

End Class
