''' <summary>
''' Holds the qualified database.table names used for SQL. Private constants give each table's main
''' and test names. The public Apply* fields hold the name currently in use and start with the main
''' names. ServerChanger(True) points the cartridge, HF test, RF test and PD1 fields at the test
''' names, and ServerChanger(False) points them back. Neither call changes ApplyNonTDDB or
''' ApplyReturnDB, and LoginDB and InfoRegStateDB are constants. Code that reads an Apply* field
''' gets whichever name the last ServerChanger call set.
''' </summary>
Module SqlAddressModule
    ''' <summary>
    ''' Each table has a main name in telranorTesterDB and a test name in telranorTesterServerDB.
    ''' </summary>
    Const mainCartDB As String = "telranorTesterDB.telranorCartridgeTbl"
    Const testCartDB As String = "telranorTesterServerDB.telranorCartridgeTbl"
    Const mainHFTestDB As String = "telranorTesterDB.telranorHFTestTbl"
    Const testHFTestDB As String = "telranorTesterServerDB.telranorHFTestTbl"
    Const mainRFTestDB As String = "telranorTesterDB.telranorRFTestTbl"
    Const testRFTestDB As String = "telranorTesterServerDB.telranorRFTestTbl"
    Const mainPD1CntDB As String = "telranorTesterDB.telranorMES_PD1Tbl"
    Const testPD1CntDB As String = "telranorTesterServerDB.telranorMES_PD1Tbl"
    Const mainNonTDDB As String = "telranorTesterDB.telranorNonTDTbl"
    Const testNonTDDB As String = "telranorTesterServerDB.telranorNonTDTbl"

    Const MainReturnDB As String = "telranorTesterDB.telranorReturnTbl"
    Const TestReturnDB As String = "telranorTesterServerDB.telranorReturnTbl"

    Public ApplyCartDB As String = mainCartDB
    Public Const LoginDB As String = "telranorAccountDB.telranorTesterUserIDTbl"
    Public Const InfoRegStateDB As String = "telranorTesterDB.telranorInfoRegStateTbl"

    Public ApplyHFTestDB As String = mainHFTestDB
    Public ApplyRFTestDB As String = mainRFTestDB
    Public ApplyPD1CntDB As String = mainPD1CntDB
    Public ApplyNonTDDB As String = mainNonTDDB
    Public ApplyReturnDB As String = MainReturnDB


    Public Sub ServerChanger(ChangeState As Boolean)
        If ChangeState = True Then
            ApplyCartDB = testCartDB
            ApplyHFTestDB = testHFTestDB
            ApplyRFTestDB = testRFTestDB
            ApplyPD1CntDB = testPD1CntDB
        Else
            ApplyCartDB = mainCartDB
            ApplyHFTestDB = mainHFTestDB
            ApplyRFTestDB = mainRFTestDB
            ApplyPD1CntDB = mainPD1CntDB
        End If
    End Sub

End Module
