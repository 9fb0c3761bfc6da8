Imports MAXIMUM_Product_Program

''' <summary>
''' The tests check outcomes in three ways: through control states, through rows read back with Sql,
''' and through the message texts passed to Said.
''' </summary>
Public Class LoginAndSetupTests

    <Fact>
    Public Sub Login_OpensMainFormAndMarksTheAccountLoggedIn()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 Assert.NotNull(main)
                 Assert.False(Forms.LoginForm.Visible)
                 ' A successful login must hide the login form and set NowState to 1 for
                 ' OperatorID in the account table.
                 Assert.Equal("1", Sql("SELECT NowState FROM telranorAccountDB.telranorTesterUserIDTbl WHERE UserID = @p0", OperatorID).ToString())
                 ' Without saved options, product input is in force.
                 Assert.True(main.rdbPD2.Checked)
                 Assert.True(main.pnMaxInput.Visible)
                 ' Equal compares the arrays element by element, so the model list must hold
                 ' exactly these three entries in this order.
                 Assert.Equal(New String() {"MAX", "ALTO", "EFFECT"}, main.cboRegModel.Items.Cast(Of String).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub Login_RefusesWrongPasswordAndAnAccountInUse()
        OnUi(Sub()
                 ' A wrong password makes Login return Nothing, and both text boxes must be
                 ' emptied afterwards.
                 Assert.Null(Login(OperatorID, "wrong"))
                 Assert.True(Said("아이디 및 비밀번호가 잘못되었습니다."))
                 Assert.Equal("", Forms.LoginForm.txbUserID.Text)
                 Assert.Equal("", Forms.LoginForm.txbUserPW.Text)

                 ' An account of another type may not use this program.
                 Sql("UPDATE telranorAccountDB.telranorTesterUserIDTbl SET IDType = '06'")
                 ' The UPDATE has no WHERE clause, so every account now has type '06' and login
                 ' must fail. The next statement sets '10', which passes the type check, so the
                 ' refusal after it comes from NowState = 1.
                 Assert.Null(Login())
                 Sql("UPDATE telranorAccountDB.telranorTesterUserIDTbl SET IDType = '10', NowState = 1")
                 ' Messages is cleared so the following Said check cannot be matched by a message
                 ' from an earlier refusal.
                 Messages.Clear()
                 Assert.Null(Login())
                 Assert.True(Said("현재 접속중인 계정입니다."))
             End Sub)
    End Sub

    <Fact>
    Public Sub Setup_RegisteredSavedAndListedAfterARestart()
        OnUi(Sub()
                 Dim main As MainForm = Login()
                 main.btnOption.PerformClick()
                 Assert.True(main.pnOption.Visible)

                 ' The type and colour choices open one after the other.
                 Assert.False(main.pnRegType.Enabled)
                 main.txbRegName.Text = "Line A"
                 main.cboRegModel.SelectedItem = "MAX"
                 ' Picking a model is what enables the type panel; colour stays disabled until a
                 ' type is picked.
                 Assert.True(main.pnRegType.Enabled)
                 Assert.False(main.pnRegColor.Enabled)
                 main.cboRegType.SelectedItem = "SET"
                 Assert.True(main.pnRegColor.Enabled)
                 main.cboRegColor.SelectedItem = "WHITE"
                 ' Index 3 appears as class "4" in the row checked after the restart.
                 main.cboRegClass.SelectedIndex = 3
                 main.txbRegAgency.Text = "10"
                 main.btnRegOK.PerformClick()
                 ' Registering without a country code is refused with a message. The second click,
                 ' after txbRegCountry is filled, is the one that adds Line A.
                 Assert.True(Said("국가코드를 입력하지 않으셨습니다."))
                 main.txbRegCountry.Text = "82"
                 main.btnRegOK.PerformClick()
                 ' Reset disables the type and colour panels again, as before a model was chosen.
                 main.btnRegReset.PerformClick()
                 Assert.False(main.pnRegType.Enabled)
                 Assert.False(main.pnRegColor.Enabled)
                 ' A row with empty cells fails to save: no success is shown, and the edits stay unsaved.
                 main.dgvDataSet.Rows.Add("Half")
                 main.btnOpSave.PerformClick()
                 Assert.True(Said("저장 도중 오류가 발생하였습니다."))
                 Assert.False(Said("저장완료"))
                 Assert.True(Field(main, "OptionChange"))
                 ' 행삭제 leaves the blank entry row, and removes a row of setups.
                 main.dgvDataSet.CurrentCell = main.dgvDataSet.Rows(main.dgvDataSet.NewRowIndex).Cells(0)
                 main.btnRegDel.PerformClick()
                 ' Three rows remain: Line A, Half, and the blank entry row that the delete left
                 ' in place. Deleting Rows(1) next removes Half.
                 Assert.Equal(3, main.dgvDataSet.Rows.Count)
                 main.dgvDataSet.CurrentCell = main.dgvDataSet.Rows(1).Cells(0)
                 main.btnRegDel.PerformClick()
                 main.btnOpSave.PerformClick()
                 Assert.True(Said("저장완료"))
                 main.btnOpExit.PerformClick()

                 ' The rows checked after this point come from the restarted form, not from the
                 ' grid that was edited above.
                 main = Restart(main)
                 Assert.Equal(New Object() {"Line A"}, main.cboPDInfo.Items.Cast(Of Object).ToArray())
                 ' The cells run name, model, type, country, agency, colour, class, so 82 comes
                 ' before 10 even though the agency was typed first.
                 Assert.Equal(New Object() {"Line A", "MAX", "SET", "82", "10", "WHITE", "4"},
                              Enumerable.Range(0, 7).Select(Function(i) main.dgvDataSet.Rows(0).Cells(i).Value).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub Setup_SelectionFillsTheProductBoxesAndCodes()
        OnUi(Sub()
                 ' Each string is one setup with the same seven pipe-separated fields as the grid.
                 ' The second setup, Broken, is expected to be refused when it is selected.
                 SaveSetups("Line A|EFFECT|CART|82|10|BLACK|5", "Broken|MAX|SET|82|10|PINK|1")
                 Dim main As MainForm = Login()
                 ' The company is typed before the selection because selecting a setup copies it
                 ' into txbPDCP.
                 main.txbOpCompany.Text = "ACME"
                 main.cboPDInfo.SelectedIndex = 0
                 Assert.Equal("EFFECT", main.txbPDModel.Text)
                 Assert.Equal("CART", main.txbPDType.Text)
                 Assert.Equal("82", main.txbPDCC.Text)
                 Assert.Equal("10", main.txbPDAgency.Text)
                 Assert.Equal("BLACK", main.txbPDColor.Text)
                 Assert.Equal("ACME", main.txbPDCP.Text)
                 Assert.Equal("5", main.txbPDNum.Text)
                 ' The codes are derived from the selected setup: EFFECT gives model code 6, CART
                 ' gives type 2, BLACK gives colour 2, and class 5 stays 5.
                 Assert.Equal({"6", "2", "2", "5"}, {Field(main, "ModelCode"), Field(main, "TypeCode"), Field(main, "ColorCode"), Field(main, "ClassCode")})

                 ' Selecting the Broken setup must raise the bad-data message.
                 main.cboPDInfo.SelectedIndex = 1
                 Assert.True(Said("잘못된 데이터를 불러왔습니다."))
             End Sub)
    End Sub

End Class
