' Runs the main form's option panel: it switches between the main and option panels, resets or
' fills the product display boxes from a chosen setup row, edits the setup grid and writes the
' three settings files. Grid edits set OptionChange. btnOpSave_Click writes each file through
' OptionSave and reloads it through OptionLoad, and leaving the panel while OptionChange is still
' set offers to save first. Returning to the main panel runs Print_Activate, which copies the
' print fields into the shared print arrays. TimerFalse is called first in panel switching, in
' resets and in product selection.
Imports System.IO
Imports System.Management
Imports System.Text
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "ETC Functions"
    ''' <summary>
    ''' Makes sure a count row exists for NowDate in the ApplyPD1CntDB table. It returns True only
    ''' when the row was missing and the insert failed. An existing row, or a successful insert,
    ''' gives False. For example, a count of 0 followed by DBCommand returning False gives True.
    ''' </summary>
    Private Function TodayCountCreate() As Boolean
        DBCmd = "SELECT COUNT(NUMBER) FROM " & ApplyPD1CntDB &
            " WHERE PD1_Date = '" & NowDate & "'"
        ' A count of zero means no row has been created for today yet.
        If (DBQueryScalar(DBCmd) = 0) Then
            DBCmd = "INSERT INTO " & ApplyPD1CntDB &
                "(PD1_Date) VALUES('" & NowDate & "')"
            If (DBCommand(DBCmd) = False) Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Shows a status text and background colour in the serial input box, then returns focus to it
    ''' so the next input goes there.
    ''' </summary>
    Private Sub RunStateFunc(ByVal OutputText As String, ByVal ApplyColor As Color)
        txbPVSN.Enabled = False
        txbPVSN.Text = OutputText
        txbPVSN.BackColor = ApplyColor
        txbPVSN.Enabled = True
        txbPVSN.Focus()
    End Sub

    ''' <summary>
    ''' Any of these display-only boxes gives focus straight back to txbPVSN and puts the caret
    ''' after its last character, so typed or scanned input keeps going to the serial box.
    ''' </summary>
    Private Sub DisplayBox_GotFocus(sender As Object, e As EventArgs) Handles txbDayCount.GotFocus, txbReCValue.GotFocus, txbReOrder.GotFocus, txbRePower.GotFocus, txbReMotor.GotFocus, txbReFreq.GotFocus, txbReGrade.GotFocus, txbReSerial.GotFocus, txbReTest.GotFocus, txbReInput.GotFocus, txbFailCount.GotFocus, txbSucCount.GotFocus, txbAllCount.GotFocus, txbTDNum.GotFocus, txbTDFreq.GotFocus, txbTDStep.GotFocus, txbTDIDate.GotFocus, txbTDPower.GotFocus, txbTDDepth.GotFocus, txbTDGrade.GotFocus, txbPDVersion.GotFocus, txbPDCP.GotFocus, txbPDAgency.GotFocus, txbPDCC.GotFocus, txbPDType.GotFocus, txbPDModel.GotFocus, txbPDNum.GotFocus, txbPDColor.GotFocus
        txbPVSN.Focus()
        txbPVSN.Select(txbPVSN.Text.Length, 0)
    End Sub

    ''' <summary>
    ''' Serves both the option button and the option exit button. The direction depends only on
    ''' pnMain.Visible, not on which button was clicked.
    ''' </summary>
    Private Sub btnOption_Click(sender As Object, e As EventArgs) Handles btnOption.Click, btnOpExit.Click
        TimerFalse()
        If (pnMain.Visible = True) Then
            pnMain.Visible = False
            pnMain.Enabled = False
            pnOption.Visible = True
            pnOption.Enabled = True
            ' The shown panel takes position (0,0) and the hidden one is parked at x 1920. The
            ' reverse branch swaps these positions.
            pnOption.Location = New Point(0, 0)
            pnMain.Location = New Point(1920, 0)
            ' Runs the printer refresh handler each time the option panel is entered.
            btnPtRefresh_Click(sender, e)
        Else
            ' On leaving with unsaved edits, OK runs the full save. Cancel leaves without saving,
            ' and OptionChange stays set, so the next exit asks again.
            If (OptionChange = True) Then
                If (MsgBox("변경된 설정이 존재합니다. 저장하시겠습니까?", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Ok) Then
                    btnOpSave_Click(sender, e)
                End If
            End If
            ' Print fields are copied into the shared print arrays whether or not they were saved,
            ' so unsaved print edits still take effect on the main panel.
            Print_Activate()
            pnMain.Visible = True
            pnMain.Enabled = True
            pnOption.Visible = False
            pnOption.Enabled = False
            pnMain.Location = New Point(0, 0)
            pnOption.Location = New Point(1920, 0)
        End If
        txbPVSN.Focus()
    End Sub

    ''' <summary>
    ''' Clears the selected product codes and TDUseCompare, then returns each product display box to
    ''' the placeholder text in plain black. All boxes use 26 pt except the number box at 48 pt,
    ''' which matches the sizes used when a row is shown in bold.
    ''' </summary>
    Private Sub LoadExitReset()
        TimerFalse()
        ModelCode = String.Empty
        TypeCode = String.Empty
        ColorCode = String.Empty
        ClassCode = String.Empty
        TDUseCompare = False

        ' Setting the index to -1 raises cboPDInfo_SelectedIndexChanged, which stops at its -1
        ' check.
        cboPDInfo.SelectedIndex = -1
        cboPDInfo.Text = "SELECT!"
        With txbPDModel
            .Text = "대기"
            .Font = New Font("함초롬바탕", 26)
            .ForeColor = Color.Black
        End With
        With txbPDType
            .Text = "대기"
            .Font = New Font("함초롬바탕", 26)
            .ForeColor = Color.Black
        End With
        With txbPDCC
            .Text = "대기"
            .Font = New Font("함초롬바탕", 26)
            .ForeColor = Color.Black
        End With
        With txbPDAgency
            .Text = "대기"
            .Font = New Font("함초롬바탕", 26)
            .ForeColor = Color.Black
        End With
        With txbPDCP
            .Text = "대기"
            .Font = New Font("함초롬바탕", 26)
            .ForeColor = Color.Black
        End With
        With txbPDColor
            .Text = "대기"
            .Font = New Font("함초롬바탕", 26)
            .ForeColor = Color.Black
        End With
        With txbPDNum
            .Text = "대기"
            .Font = New Font("함초롬바탕", 48)
            .ForeColor = Color.Black
        End With
    End Sub

    ''' <summary>
    ''' Fills the product display boxes from the dgvDataSet row with the same index as the combo
    ''' selection, so the combo items must stay in the same order as the grid rows. The columns, in
    ''' the order btnRegOK_Click adds them, are name, model, type, country code, agency code, colour
    ''' and class number.
    ''' </summary>
    Private Sub cboPDInfo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPDInfo.SelectedIndexChanged
        Dim SetupRow As Integer = cboPDInfo.SelectedIndex
        ' TimerFalse runs before the -1 check, so clearing the selection also stops it.
        TimerFalse()
        If (cboPDInfo.SelectedIndex = -1) Then Exit Sub
        ' A blank in any of the first five cells stops the load, and the boxes keep their previous
        ' contents. The colour and class cells are not checked here.
        If (dgvDataSet.Rows(SetupRow).Cells(0).Value = "" Or
            dgvDataSet.Rows(SetupRow).Cells(1).Value = "" Or
            dgvDataSet.Rows(SetupRow).Cells(2).Value = "" Or
            dgvDataSet.Rows(SetupRow).Cells(3).Value = "" Or
            dgvDataSet.Rows(SetupRow).Cells(4).Value = "") Then
            MsgBox("존재하지 않는 데이터가 존재합니다. 설정에서 확인하여 주십시오.", MsgBoxStyle.Critical)
        Else
            ' ColorSet returning True rejects the row with an error message, and nothing is
            ' displayed.
            If (ColorSet(SetupRow)) Then
                MsgBox("잘못된 데이터를 불러왔습니다. 설정에서 확인하여 주십시오.", MsgBoxStyle.Critical)
            Else
                ClassCode = dgvDataSet.Rows(SetupRow).Cells(6).Value
                With txbPDModel
                    .Text = dgvDataSet.Rows(SetupRow).Cells(1).Value
                    .Font = New Font("함초롬바탕", 26, FontStyle.Bold)
                    .ForeColor = Color.Blue
                End With
                With txbPDType
                    .Text = dgvDataSet.Rows(SetupRow).Cells(2).Value
                    .Font = New Font("함초롬바탕", 26, FontStyle.Bold)
                    .ForeColor = Color.Blue
                End With
                With txbPDCC
                    .Text = dgvDataSet.Rows(SetupRow).Cells(3).Value
                    .Font = New Font("함초롬바탕", 26, FontStyle.Bold)
                    .ForeColor = Color.Blue
                End With
                With txbPDAgency
                    .Text = dgvDataSet.Rows(SetupRow).Cells(4).Value
                    .Font = New Font("함초롬바탕", 26, FontStyle.Bold)
                    .ForeColor = Color.Blue
                End With
                With txbPDCP
                    ' The company box takes the option panel's company text, not a grid cell.
                    .Text = txbOpCompany.Text
                    .Font = New Font("함초롬바탕", 26, FontStyle.Bold)
                    .ForeColor = Color.Blue
                End With
                With txbPDColor
                    .Text = dgvDataSet.Rows(SetupRow).Cells(5).Value
                    .Font = New Font("함초롬바탕", 26, FontStyle.Bold)
                    .ForeColor = Color.Blue
                End With
                ' The number box shows the class code from cell 6 in black, while the other boxes
                ' are blue.
                With txbPDNum
                    .Text = ClassCode
                    .Font = New Font("함초롬바탕", 48, FontStyle.Bold)
                    .ForeColor = Color.Black
                End With
                txbPVSN.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each printer slot from 0 to maxPrint-1, copies the checkbox state, name and address from
    ''' the parallel control arrays. It then stores the box and product-label codes, the box,
    ''' warranty and product-label texts, and the product date. The warranty entry gets a text here
    ''' but no code.
    ''' </summary>
    Private Sub Print_Activate()
        For i = 0 To PrintList.maxPrint - 1
            If (PrintUseCkb(i).Checked = True) Then
                PrintActive(i) = True
            Else
                PrintActive(i) = False
            End If
            PrintName(i) = PrintUseTxb(i).Text
            PrintAddress(i) = PrintUseZip(i).Text
        Next
        PrintUseCode(PrintList.BoxCode) = txbPtBox_Val1.Text
        PrintUseCode(PrintList.ProdLabel) = txbPtProd_Val1.Text

        PrintUseText(PrintList.BoxCode) = txbPtBox_Val2.Text
        PrintUseText(PrintList.Warranty) = txbPtWar_Val1.Text
        PrintUseText(PrintList.ProdLabel) = txbPtProd_Val2.Text

        PrintUseDate = txbPtProd_Date.Text
    End Sub
#End Region

#Region "Setup Form Function"
    ''' <summary>
    ''' Clears the registration text boxes and resets the four registration combos to the SELECT!
    ''' prompt.
    ''' </summary>
    Private Sub btnRegReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegReset.Click
        txbRegName.Text = String.Empty
        txbRegCountry.Text = String.Empty
        txbRegAgency.Text = String.Empty
        cboClear()
    End Sub

    Private Sub cboClear()
        cboRegModel.SelectedIndex = -1
        cboRegModel.Text = "SELECT!"
        cboRegType.SelectedIndex = -1
        cboRegType.Text = "SELECT!"
        cboRegColor.SelectedIndex = -1
        cboRegColor.Text = "SELECT!"
        cboRegClass.SelectedIndex = -1
        cboRegClass.Text = "SELECT!"
    End Sub

    ''' <summary>
    ''' Checks the fields in this order: name, model, type, colour, class, country code, agency
    ''' code. The first empty one shows a message and receives focus, and nothing is added. After a
    ''' row is added, only the three text boxes are cleared and the combo selections stay.
    ''' </summary>
    Private Sub btnRegOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegOK.Click
        If (txbRegName.Text = "") Then
            MsgBox("구분명을 입력하지 않으셨습니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
            txbRegName.Focus()
        Else
            If (cboRegModel.SelectedIndex = -1) Then
                MsgBox("모델명을 선택하지 않으셨습니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                cboRegModel.Focus()
            Else
                If (cboRegType.SelectedIndex = -1) Then
                    MsgBox("타입명을 선택하지 않으셨습니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                    cboRegType.Focus()
                Else
                    If (cboRegColor.SelectedIndex = -1) Then
                        MsgBox("색상명을 선택하지 않으셨습니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                        cboRegColor.Focus()
                    Else
                        If (cboRegClass.SelectedIndex = -1) Then
                            MsgBox("분류명을 선택하지 않으셨습니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                            cboRegClass.Focus()
                        Else
                            If (txbRegCountry.Text = "") Then
                                MsgBox("국가코드를 입력하지 않으셨습니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                                txbRegCountry.Focus()
                            Else
                                If (txbRegAgency.Text = "") Then
                                    MsgBox("대리점코드를 입력하지 않으셨습니다. 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                                    txbRegAgency.Focus()
                                Else
                                    ' The class column stores ClassNumber at the class combo's
                                    ' index, not the combo text, so ClassNumber must follow the
                                    ' combo item order.
                                    dgvDataSet.Rows.Add(txbRegName.Text, cboRegModel.SelectedItem, cboRegType.SelectedItem, txbRegCountry.Text, txbRegAgency.Text, cboRegColor.SelectedItem, ClassNumber(cboRegClass.SelectedIndex))
                                    txbRegName.Text = String.Empty
                                    txbRegCountry.Text = String.Empty
                                    txbRegAgency.Text = String.Empty
                                    OptionChange = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets only digits and control keys such as Backspace reach the country and agency code boxes.
    ''' </summary>
    Private Sub txbRegCountry_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txbRegAgency.KeyPress, txbRegCountry.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnRegDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegDel.Click
        Dim DelRow As Integer
        ' Only the row of the first selected cell is removed, even when cells in several rows are
        ' selected. With no cell selected, or one in the blank entry row, nothing is removed.
        If dgvDataSet.SelectedCells.Count = 0 OrElse dgvDataSet.SelectedCells.Item(0).OwningRow.IsNewRow Then Exit Sub
        DelRow = dgvDataSet.SelectedCells.Item(0).RowIndex
        dgvDataSet.Rows.RemoveAt(DelRow)
        OptionChange = True
    End Sub

    ''' <summary>
    ''' After confirmation, removes every grid row and marks the settings as changed.
    ''' </summary>
    Private Sub btnRegADel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegADel.Click
        If (MsgBox("모든 행을 삭제하시겠습니까?", MsgBoxStyle.OkCancel _
            + MsgBoxStyle.Exclamation) = MsgBoxResult.Ok) Then
            dgvDataSet.Rows.Clear()
            OptionChange = True
        End If
    End Sub

    Private Sub btnOpSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpSave.Click
        ' Each of the three files is reloaded right after its own save succeeds. When one fails,
        ' OptionChange stays set, so leaving the options panel asks again.
        Dim Saved As Boolean = True
        ' Walks every SaveList index from 0 to MaxSave-1. A failed save does not stop the later
        ' ones.
        For index As Integer = 0 To SaveList.MaxSave - 1
            If (OptionSave(index) = True) Then
                OptionLoad(index)
            Else
                Saved = False
            End If
        Next
        If Not Saved Then Exit Sub
        MsgBox("저장완료", MsgBoxStyle.Information)
        OptionChange = False
    End Sub

    ''' <summary>
    ''' Builds one pipe-separated string for the given SaveType and writes it as UTF-8 to
    ''' Config\&lt;SaveName&gt;.ini under the application base folder, replacing any earlier file.
    ''' An unknown type, or any exception, shows a message and returns False without writing.
    ''' </summary>
    Private Function OptionSave(ByVal SaveType As Short) As Boolean
        Try
            Dim SaveData As String = String.Empty
            Dim SaveDir As String = AppDomain.CurrentDomain.BaseDirectory & "\Config"
            Dim SavePath As String

            If Dir(SaveDir, vbDirectory) = "" Then MkDir(SaveDir)
            SavePath = SaveDir & "\" & SaveName(SaveType) & ".ini"

            Select Case SaveType
                Case SaveList.Info
                    Dim subData As String
                    ' Stops at Count-2 to skip the grid's blank entry row. Each row becomes seven
                    ' fields that end in "|@", so records are split by '@'. Two rows give
                    ' "a|b|c|d|e|f|g|@h|i|j|k|l|m|n|@". A grid holding only the blank row writes
                    ' an empty file.
                    For index As Integer = 0 To dgvDataSet.Rows.Count - 2
                        subData = dgvDataSet.Rows(index).Cells(0).Value.ToString & "|" &
                            dgvDataSet.Rows(index).Cells(1).Value.ToString & "|" &
                            dgvDataSet.Rows(index).Cells(2).Value.ToString & "|" &
                            dgvDataSet.Rows(index).Cells(3).Value.ToString & "|" &
                            dgvDataSet.Rows(index).Cells(4).Value.ToString & "|" &
                            dgvDataSet.Rows(index).Cells(5).Value.ToString & "|" &
                            dgvDataSet.Rows(index).Cells(6).Value.ToString & "|@"
                        SaveData = SaveData & subData
                    Next
                Case SaveList.Config
                    ' Holds seven fields, each followed by a pipe: company, print count, COM port,
                    ' NowMode, the checkbox state as True or False, tray count and serial-check
                    ' value.
                    SaveData = txbOpCompany.Text & "|" & nudPtCount.Value & "|" & cboComPort.SelectedItem & "|" &
                        NowMode & "|" & ckbOpAlto.Checked & "|" & nudTray.Value & "|" & nudSerialCheck.Value & "|"

                ' Holds twelve print fields in a fixed order, each ending in a pipe: name, label
                ' and values for box, warranty and product, plus the product date.
                Case SaveList.Print
                    SaveData = txbPtBox_Name.Text & "|" & txbPtBox_Label.Text & "|" &
                         txbPtBox_Val1.Text & "|" & txbPtBox_Val2.Text & "|" &
                            txbPtWar_Name.Text & "|" & txbPtWar_Label.Text & "|" &
                     txbPtWar_Val1.Text & "|" & txbPtProd_Name.Text & "|" &
                      txbPtProd_Label.Text & "|" & txbPtProd_Val1.Text & "|" &
                txbPtProd_Val2.Text & "|" & txbPtProd_Date.Text & "|"

                Case Else
                    MsgBox("잘못된 저장 데이터입니다.", MsgBoxStyle.Critical)
                    Return False
            End Select

            ' Encoding.UTF8 makes WriteAllText start the file with a byte-order mark.
            If (IO.File.Exists(SavePath)) Then IO.File.Delete(SavePath)
            IO.File.WriteAllText(SavePath, SaveData, System.Text.Encoding.UTF8)
            Return True
        Catch ex As Exception
            MsgBox("저장 도중 오류가 발생하였습니다." & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
#End Region

End Class
