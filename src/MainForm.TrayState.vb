Imports System.ComponentModel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "초기 측정 SN Display Menu"

    ''' <summary>
    ''' Tray 순서 및 현재 순서, Tray 최대 갯수 확인
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TrayNowState()

        '그룹별 최소 최대 측정수 파악
        txbTrayMin.Text = TrayData(TrayDataList.NumData, 0)
        ' TrayData must already hold at least one tray; min and max are the first and last
        ' columns' serials.
        txbTrayMax.Text = TrayData(TrayDataList.NumData, TrayData.GetLength(1) - 1)

        'Tray 불량 파악 후 현재 시리얼 번호 출력
        For i As Integer = 0 To TrayData.GetLength(1) - 1
            ' State 0 marks an unmeasured tray; the first one found supplies the serial to show.
            If TrayData(TrayDataList.State, i) = 0 Then

                '현재 측정하여야 할 시리얼 번호 디스플레이
                txbNowNum.Text = TrayData(TrayDataList.NumData, i)
                txbNowNum.BackColor = Color.White
                ' Refresh repaints the box immediately instead of waiting for the message loop.
                txbNowNum.Refresh()
                Exit Sub
            End If
        Next

        '측정이 완료되었음을 디스플레이
        txbNowNum.Text = "완료"
        txbNowNum.BackColor = Color.Green
        txbNowNum.Refresh()

    End Sub

    ''' <summary>
    ''' 이전 측정 기록 확인
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function BeforeTrayState() As Boolean

        '이전 기록을 확인하여 측정이 되지 않은 불량 Tray가 있는지 확인
        For i As Integer = 0 To TrayData.GetLength(1) - 1

            '측정 순서 번호가 비어있다면 데이터가 없으므르 False
            If TrayData(TrayDataList.NumData, i) = 0 Then
                Return False
            End If

            '측정 순서 번호가 비어 있지 않지만 측정 결과값이 비어 있다면 불량으로 인식하여 True
            If TrayData(TrayDataList.State, i) = 0 Then
                ' The first tray with a serial but a zero State counts as an earlier unfinished
                ' tray.
                Return True
            End If
        Next

        '이전 측정 결과가 이상없음을 리턴
        Return False

    End Function

#End Region

#Region "이전자료 complete 확인 code"
    Private Function BeforeTrayLoad(ByVal NowYear As Short, ByVal NowMonth As Short) As Boolean

#Region "Query문 작성"
        BeforeTrayDBCmd(NowYear, NowMonth)
#End Region

#Region "Query문 사용 결과값 보관"
        ' On zero rows, TrayData keeps its previous contents.
        If DBQueryReader(DBCmd) <> 0 Then
#End Region

#Region "TrayData 크기 확인"
            'Query문 사용 결과의 크기 확인
            Dim AddNum As Integer = 0
            ' sqlDataQuery holds Num and State values in pairs, so this is the last tray index; 3
            ' trays give 6 values and an index of 2.
            Dim ArraySizeReal As Integer = ((sqlDataQuery.Length / 2) - 1)

            'TrayData 크기 확인
            ReDim TrayData(TrayDataList.maxList - 1, ArraySizeReal)
#End Region

#Region "TrayData에 결과값 보관"
            '불량 확인
            For j As Integer = 0 To ArraySizeReal
                For i As Integer = 0 To TrayDataList.maxList - 1
                    ' Row 0 receives TrayN Num and row 1 TrayN State, in the same order as the
                    ' SELECT column list.
                    TrayData(i, j) = sqlDataQuery(AddNum)
                    AddNum = AddNum + 1
                Next
            Next
            Return True
#End Region

        Else
            Return False
        End If

    End Function

    Private Sub BeforeTrayDBCmd(ByVal NowYear As Short, ByVal NowMonth As Short)

        '전송 문자열 초기화
        DBCmd = String.Empty

        ' Building from nudTray down to 1 and prepending yields Tray1 first; 3 gives
        ' "Tray1Num,Tray1State,Tray2Num,Tray2State,Tray3Num,Tray3State". At 0 the column list
        ' stays empty.
        For i As Decimal = nudTray.Value To 1 Step -1

            ' Only the last piece prepended (tray 1) omits the leading comma.
            If i = 1 Then
                DBCmd = "Tray" & i & "Num," & "Tray" & i & "State" & DBCmd
            Else
                DBCmd = "," & "Tray" & i & "Num," & "Tray" & i & "State" & DBCmd
            End If

        Next

        DBCmd = "SELECT " & DBCmd & " FROM telranorTesterDB.telranorInfoRegStateTbl " &
                "WHERE UserID= '" & SqlString(IDName) & "' AND ModelNum = '" & SqlString(ModelCode) &
                "' AND TypeNum = '" & SqlString(TypeCode) & "' AND ColorNum = '" & SqlString(ColorCode) &
                "' AND UsageNum = '" & SqlString(ClassCode) &
                "' AND CreateYear = '" & NowYear &
                "' AND CreateMonth = '" & NowMonth & "'"

    End Sub

#End Region


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub

    Private Sub btnTraySetting_Click(sender As Object, e As EventArgs) Handles btnTraySetting.Click

        TraySerialSetting()

    End Sub

    Private Sub ckbManager_CheckedChanged(sender As Object, e As EventArgs) Handles ckbManager.CheckedChanged

        If ckbManager.Checked = True Then

            RichTextBox1.Visible = True

            btnTraySetting.Visible = True
            Button2.Visible = True

        Else

            RichTextBox1.Visible = False

            btnTraySetting.Visible = False
            Button2.Visible = False

        End If

    End Sub

    Private Sub ckbAutoFunc_CheckedChanged(sender As Object, e As EventArgs) Handles ckbAutoFunc.CheckedChanged

        If ckbAutoFunc.Checked = True Then

            btnTrayEnd.Enabled = True

        Else

            btnTrayEnd.Enabled = False

        End If

        ' Focus goes back to txbPVSN so typing continues there after clicking the checkbox.
        txbPVSN.Focus()

    End Sub

#Region "트레이 끝 자료 확인 및 시리얼 번호 확인 유무 기록"

    Private Sub TrayEndUpdate(ByVal NowYear As Short, ByVal NowMonth As Short)

        '전송 문자열 초기화
        DBCmd = String.Empty

        ' Same descending prepend as the SELECT; 2 trays give "Tray1State = '1',Tray2State = '1'".
        For i As Decimal = nudTray.Value To 1 Step -1

            If i = 1 Then
                DBCmd = "Tray" & i & "State = '1'" & DBCmd
            Else
                DBCmd = "," & "Tray" & i & "State = '1'" & DBCmd
            End If

        Next

        DBCmd = "UPDATE telranorTesterDB.telranorInfoRegStateTbl " &
                "SET " & DBCmd &
                " WHERE UserID= '" & SqlString(IDName) & "' AND ModelNum = '" & SqlString(ModelCode) &
                "' AND TypeNum = '" & SqlString(TypeCode) & "' AND ColorNum = '" & SqlString(ColorCode) &
                "' AND UsageNum = '" & SqlString(ClassCode) &
                "' AND CreateYear = '" & NowYear &
                "' AND CreateMonth = '" & NowMonth & "'"

    End Sub

#End Region

#Region "트레이 끝 확인 및 업데이트 및 자료 확인"

    Private Sub btnTrayEnd_Click(sender As Object, e As EventArgs) Handles btnTrayEnd.Click

        ' Format returns two-digit strings, but the Short parameters drop a leading zero, so "05"
        ' reaches the query as '5'.
        Dim NowYear As String = Format(Now, "yy")
        Dim NowMonth As String = Format(Now, "MM")

        ' The UPDATE is built and run only when at least one row matches this user, product codes,
        ' year and month.
        If BeforeTrayData(NowYear, NowMonth) = True Then

            TrayEndUpdate(NowYear, NowMonth)
            DBCommand(DBCmd)

        End If

    End Sub

    Private Function BeforeTrayData(ByVal NowYear As Short, ByVal NowMonth As Short) As Boolean

        '전송 문자열 초기화
        DBCmd = "SELECT COUNT(UserID) FROM telranorTesterDB.telranorInfoRegStateTbl " &
                "WHERE UserID= '" & SqlString(IDName) & "' AND ModelNum = '" & SqlString(ModelCode) &
                "' AND TypeNum = '" & SqlString(TypeCode) & "' AND ColorNum = '" & SqlString(ColorCode) &
                "' AND UsageNum = '" & SqlString(ClassCode) &
                "' AND CreateYear = '" & NowYear &
                "' AND CreateMonth = '" & NowMonth & "'"

        '문자열 전송 및 결과값 받기
        Dim ReturnValue As String = DBQueryScalar(DBCmd)

        '자료 유무에 따른 출력
        If ReturnValue > 0 Then

            Return True

        Else

            Return False

        End If

    End Function


#End Region

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class     ' MainForm
