' Runs MySQL statements through one shared connection and command. Each public call opens the
' connection if needed, issues USE for the fixed database, sets text and parameters, executes, and
' closes the connection again. DBCommand returns only success, DBQueryScalar returns one value as
' text, and DBQueryReader copies every cell into the public array sqlDataQuery. Errors are shown
' in a message box and reported through the return value instead of being thrown.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Data.SqlClient
Module mySQLModule

    ' The database account comes from the settings DataBaseUser and DataBasePassword (App.config).
    Dim UserName As String = My.Settings.DataBaseUser
    Dim UserPassword As String = My.Settings.DataBasePassword
    Dim DataBaseName As String = "telranorOrderTestDB"
    Dim Conn As String = "Server=" + My.Settings.ServerAddress + ";" + "DataBase=" + DataBaseName + ";" + "user=" + UserName + ";" + "password=" + UserPassword + ";"
    ''' <summary>
    ''' Every function reuses this one connection and command, so the command text and parameters
    ''' are reset on each call.
    ''' </summary>
    Dim sqlCon As New MySqlConnection(Conn)
    Dim sqlCmd As New MySqlCommand
    Dim sqlData As MySqlDataReader

    Public sqlDataQuery() As Object

    ''' <summary>
    ''' Opens only when the connection is not already open, so calling it again is harmless; on a
    ''' failure it shows a message and returns False.
    ''' </summary>
    Private Function DBOpen() As Boolean
        Try
            If sqlCon.State <> ConnectionState.Open Then
                sqlCon.Open()
            End If
            DBOpen = True
        Catch ex As Exception
            MsgBox("MySQL Command Error:" + vbCrLf + Err.Description)
            DBOpen = False
        End Try
    End Function

    Private Function DBClose() As Boolean
        Try
            If sqlCon.State = ConnectionState.Open Then
                sqlCon.Close()
            End If
            DBClose = True
        Catch ex As Exception
            MsgBox("MySQL Command Error:" + vbCrLf + Err.Description)
            DBClose = False
        End Try
    End Function

    ''' <summary>
    ''' The result of DBOpen is not checked; if opening failed, the USE statement throws and this
    ''' returns False.
    ''' </summary>
    Private Function Database_Use() As Boolean
        Try
            Call DBOpen()
            sqlCmd.CommandText = "USE " + DataBaseName + ";"
            sqlCmd.Connection = sqlCon
            sqlCmd.ExecuteNonQuery()
            Database_Use = True
        Catch ex As Exception
            MsgBox("MySQL Command Error:" + vbCrLf + Err.Description)
            Database_Use = False
        End Try
    End Function

    ''' <summary>
    ''' Params may be empty, and then AddRange adds nothing; clearing before and after keeps one
    ''' call's parameters out of the next.
    ''' </summary>
    Public Function DBCommand(cmdStr As String, ParamArray Params() As MySqlParameter) As Boolean
        Try
            Call Database_Use()
            sqlCmd.CommandText = cmdStr
            sqlCmd.Connection = sqlCon
            sqlCmd.Parameters.Clear()
            sqlCmd.Parameters.AddRange(Params)
            sqlCmd.ExecuteNonQuery()
            sqlCmd.Parameters.Clear()
            Call DBClose()
            DBCommand = True
        Catch ex As Exception
            MsgBox("MySQL Command Error:" + vbCrLf + Err.Description)
            Call DBClose()
            DBCommand = False
        End Try
    End Function

    ''' <summary>
    ''' On any error this shows a message box and returns the text "False". Callers cannot tell that
    ''' apart from a stored value "False". A NULL result, like no row, gives an empty string. The
    ''' connection is closed after the query, as in DBCommand.
    ''' </summary>
    Public Function DBQueryScalar(cmdStr As String, ParamArray Params() As MySqlParameter) As String
        Try
            Call Database_Use()
            sqlCmd.CommandText = cmdStr
            sqlCmd.Connection = sqlCon
            sqlCmd.Parameters.Clear()
            sqlCmd.Parameters.AddRange(Params)

            Dim TempStr As String = Convert.ToString(sqlCmd.ExecuteScalar())
            sqlCmd.Parameters.Clear()
            Call DBClose()

            DBQueryScalar = TempStr
        Catch ex As Exception
            MsgBox("MySQL Command Error:" + vbCrLf + Err.Description)
            Call DBClose()
            DBQueryScalar = "False"
        End Try
    End Function


    ''' <summary>
    ''' Stores rows one after another, so row r, column c is at index r * ColumnCount + c, and
    ''' returns a count of cells, not rows. For example, 3 rows of 2 columns grow the array to 2, 4,
    ''' then 6 slots and return 6. With no rows or on an error it returns 0, and sqlDataQuery keeps
    ''' the previous contents.
    ''' </summary>
    Public Function DBQueryReader(cmdStr As String) As Integer
        Dim sqlDataState As Boolean = True
        Dim DataCount As UInt64
        Dim ColumnCount As Integer

        Dim DataType As String
        Dim DataTemp As Object
        Try
            Call Database_Use()
            sqlCmd.CommandText = cmdStr
            sqlCmd.Connection = sqlCon

            sqlData = sqlCmd.ExecuteReader
            ColumnCount = sqlData.FieldCount

            Do Until sqlData.Read = False
                If sqlDataState Then
                    ReDim sqlDataQuery(ColumnCount - 1)
                    sqlDataState = False
                Else
                    ' UBound is the last index, so adding ColumnCount makes room for exactly one
                    ' more row.
                    ReDim Preserve sqlDataQuery(UBound(sqlDataQuery) + ColumnCount)
                End If

                For i = 0 To (ColumnCount - 1) Step 1
                    DataType = sqlData.GetDataTypeName(i)
                    If DataType = "DATE" AndAlso Not sqlData.IsDBNull(i) Then
                        DataTemp = sqlData.GetDateTime(i)
                    Else
                        DataTemp = sqlData.GetValue(i)
                    End If
                    ' NULL values and empty strings are stored as the text "0"; DATE columns that
                    ' are not NULL were read as DateTime above.
                    If DBNull.Value.Equals(DataTemp) Or DataTemp.Equals(String.Empty) Then
                        sqlDataQuery(DataCount) = "0"
                    Else
                        sqlDataQuery(DataCount) = DataTemp
                    End If
                    DataCount = DataCount + 1
                Next
            Loop

            Call DBClose()
            DBQueryReader = DataCount
        Catch ex As Exception
            MsgBox(Err.Description)
            If sqlCon.State = ConnectionState.Open Then
                sqlCon.Close()
            End If
            DBQueryReader = 0
        End Try
    End Function

End Module
