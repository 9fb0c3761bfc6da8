Option Explicit On
Imports MySql.Data.MySqlClient

Public Class LoginForm
    '로그인 정보
    Public Structure UserData
        Public UserID As String
        Public UserPW As String
        Public IDType As String
        Public ExtPermition As String
        Public NowState As Int16
    End Structure
    Public UserInfo As UserData

    '데이터베이스 정보
    Const InfoTypeNumber As String = "10"

    ''' <summary>
    ''' Any failed check (unknown ID, wrong password, or an IDType other than "10") falls through to
    ''' the common message; errors and an already-logged-in account jump straight to ClearInput
    ''' instead.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        '계정 로그인 체크
        Dim sqlQuery As String

        Try
            ' NowState is not cleared here and keeps its previous value until the read below sets
            ' it.
            With UserInfo
                .UserID = String.Empty
                .UserPW = String.Empty
                .IDType = String.Empty
                .ExtPermition = String.Empty
            End With

            ' The column order in this SELECT fixes the sqlDataQuery indexes 0 to 4 used below.
            sqlQuery = "SELECT UserID,UserPW,IDType,ExtPermition,NowState FROM " & LoginDB & " WHERE UserID = '" & MySqlHelper.EscapeString(txbUserID.Text) & "'"

            If DBQueryReader(sqlQuery) Then
                UserInfo.UserID = sqlDataQuery(0)
                UserInfo.UserPW = sqlDataQuery(1)
                UserInfo.IDType = sqlDataQuery(2)
                UserInfo.ExtPermition = sqlDataQuery(3)
                UserInfo.NowState = sqlDataQuery(4)

                ' A plain string comparison of the stored password with the typed text,
                ' case-sensitive under the default binary compare.
                If UserInfo.UserPW = txbUserPW.Text Then
                    If UserInfo.IDType = InfoTypeNumber Then    '06 포터블, 10 리드 통합
                        If Not UserInfo.NowState = 1 Then       'NowState가 1이면 이미 로그인중
                            ' NowStateUpdate returns True on failure, so True here means the
                            ' account could not be marked as logged in.
                            If NowStateUpdate() Then
                                MsgBox("로그인 도중 오류가 발생하였습니다.", vbCritical)
                                GoTo ClearInput
                            Else
                                ' On success the form is hidden rather than closed, so UserInfo
                                ' stays readable.
                                MainForm.Show()
                                Me.Hide()
                                Exit Sub
                            End If
                        Else
                            MsgBox("현재 접속중인 계정입니다.", vbExclamation)
                            GoTo ClearInput
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
            GoTo ClearInput
        End Try

        '실패하면 공통 메세지임
        MsgBox("아이디 및 비밀번호가 잘못되었습니다.", vbExclamation)
' Reached by falling through after the common message or by GoTo, which skips that message.
ClearInput:
        txbUserID.Text = String.Empty
        txbUserPW.Text = String.Empty
        txbUserID.Focus()
    End Sub

    ''' <summary>
    ''' Marks the account as logged in (NowState = '1') and returns the inverse of DBCommand's
    ''' result, so True signals failure.
    ''' </summary>
    Private Function NowStateUpdate() As Boolean
        Dim sqlQuery As String

        '로그인 상태 업데이트
        sqlQuery = "UPDATE " & LoginDB & " SET NowState = '1' WHERE UserID = '" & MySqlHelper.EscapeString(txbUserID.Text) & "'"
        If DBCommand(sqlQuery) Then
            NowStateUpdate = False
        Else
            NowStateUpdate = True
        End If
    End Function


    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub LoginForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
