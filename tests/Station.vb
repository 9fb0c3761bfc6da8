Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports MAXIMUM_Product_Program

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The station as the tests drive it: the program's forms on one UI thread (their default
''' instances belong to it), MariaDB on 127.0.0.1, message boxes read and answered.
''' </summary>
Public Module Station
    Public Const OperatorID As String = "op1"
    Public Const OperatorPW As String = "pw1"
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The answer given to the next message boxes (OK unless a test says otherwise).</summary>
    Public Answer As DialogResult = DialogResult.OK

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread

    Friend ReadOnly Property Forms As Global.MAXIMUM_Product_Program.My.MyProject.MyForms
        Get
            Return Global.MAXIMUM_Product_Program.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property ConfigDir As String
        Get
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Config")
        End Get
    End Property

    ''' <summary>Runs a test body on the UI thread, with a fresh station, and rethrows its failure.</summary>
    Public Sub OnUi(body As Action)
        If UiThread Is Nothing Then
            ' The program's database settings point at this machine's server and account.
            Global.MAXIMUM_Product_Program.My.MySettings.Default("ServerAddress") = "127.0.0.1"
            Global.MAXIMUM_Product_Program.My.MySettings.Default("DataBasePassword") = "<DB_PASSWORD>"
            UiThread = New Thread(Sub()
                                      For Each item In Work.GetConsumingEnumerable()
                                          item()
                                      Next
                                  End Sub)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Dim closer As New System.Windows.Forms.Timer With {.Interval = 50}
                         AddHandler closer.Tick, AddressOf AnswerMessageBoxes
                         Try
                             Reset()
                             closer.Start()
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             closer.Dispose()
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub AnswerMessageBoxes(sender As Object, e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible AndAlso box.DialogResult = DialogResult.None Then
                Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                SyncLock Messages
                    Messages.Add(CStr(text.GetValue(box)))
                End SyncLock
                box.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>True when a message box has shown a text containing the given part.</summary>
    Public Function Said(part As String) As Boolean
        SyncLock Messages
            Return Messages.Any(Function(m) m.Contains(part))
        End SyncLock
    End Function

    ''' <summary>Lets the program run (timers, threads, message boxes) until the condition holds.</summary>
    Public Function Pump(condition As Func(Of Boolean), Optional seconds As Double = 20) As Boolean
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(10)
        Loop While DateTime.Now < limit
        Return False
    End Function

    Public Sub Wait(seconds As Double)
        Pump(Function() False, seconds)
    End Sub

    ''' <summary>As the program ends: every form closed, the database and saved options emptied.</summary>
    Private Sub Reset()
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
        Messages.Clear()
        Answer = DialogResult.OK
        ServerChanger(False)
        Environment.SetEnvironmentVariable("BPAC_PRINT_LOG", Nothing)
        For Each table As String In Column("SELECT CONCAT(table_schema, '.', table_name) FROM information_schema.tables WHERE table_schema LIKE 'telranor%'")
            Sql("TRUNCATE TABLE " & table)
        Next
        Sql("INSERT INTO telranorAccountDB.telranorTesterUserIDTbl (UserID, UserPW, IDType) VALUES (@p0, @p1, '10')", OperatorID, OperatorPW)
        If Directory.Exists(ConfigDir) Then Directory.Delete(ConfigDir, True)
    End Sub

    ''' <summary>Logs in through LoginForm, as an operator does; MainForm is open after a good login.</summary>
    Public Function Login(Optional id As String = OperatorID, Optional pw As String = OperatorPW) As MainForm
        Dim form As LoginForm = Forms.LoginForm
        form.Show()
        form.txbUserID.Text = id
        form.txbUserPW.Text = pw
        form.OK.PerformClick()
        Return OpenMainForm()
    End Function

    Public Function OpenMainForm() As MainForm
        Return Application.OpenForms.OfType(Of MainForm)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>종료, then a new start of the program and a login.</summary>
    Public Function Restart(form As MainForm) As MainForm
        form.btnExit.PerformClick()
        Return Login()
    End Function

    ''' <summary>Writes Config\Config.ini as the options panel saves it.</summary>
    Public Sub SaveConfig(company As String, port As String, mode As Integer, alto As Boolean, Optional tray As Integer = 12, Optional serialCheck As Integer = 12)
        Directory.CreateDirectory(ConfigDir)
        File.WriteAllText(Path.Combine(ConfigDir, "Config.ini"), String.Join("|", company, 1, port, mode, alto, tray, serialCheck) & "|", Text.Encoding.UTF8)
    End Sub

    Public Sub SaveSetups(ParamArray rows As String())
        Directory.CreateDirectory(ConfigDir)
        File.WriteAllText(Path.Combine(ConfigDir, "Info.ini"), String.Concat(rows.Select(Function(r) r & "|@")), Text.Encoding.UTF8)
    End Sub

    ''' <summary>A query on its own connection, values as @p0, @p1 …; the connection closes with it.</summary>
    Private Function Query(command As String, values As Object()) As MySqlCommand
        Dim connection As New MySqlConnection("Server=127.0.0.1;user=root;password=<DB_PASSWORD>;")
        connection.Open()
        Dim result As New MySqlCommand(command, connection)
        For i As Integer = 0 To values.Length - 1
            result.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Return result
    End Function

    Public Function Sql(command As String, ParamArray values As Object()) As Object
        Using scalar As MySqlCommand = Query(command, values), connection As MySqlConnection = scalar.Connection
            Dim result As Object = scalar.ExecuteScalar()
            Return If(TypeOf result Is DBNull, Nothing, result)
        End Using
    End Function

    Public Function Column(command As String, ParamArray values As Object()) As List(Of String)
        Dim result As New List(Of String)
        Using rows As MySqlCommand = Query(command, values), connection As MySqlConnection = rows.Connection, reader As MySqlDataReader = rows.ExecuteReader()
            While reader.Read()
                result.Add(If(reader.IsDBNull(0), Nothing, reader.GetValue(0).ToString()))
            End While
        End Using
        Return result
    End Function

    ''' <summary>Calls a member that the form keeps private, as the program's own code does.</summary>
    Public Function Private_(target As Object, name As String, ParamArray args As Object()) As Object
        Dim member As MethodInfo = target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Try
            Return member.Invoke(target, args)
        Catch ex As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    Public Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Public Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub
End Module

''' <summary>What a run of the station needs around the program: TD rows, label printers, a product search.</summary>
Public Module Floor
    Public ReadOnly Labels As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "labels"))

    Public Sub AddTD(serial As String, testStep As String, frequency As String, power As String, Optional database As String = "telranorTesterDB")
        Sql("INSERT INTO " & database & ".telranorCartridgeTbl (PV_SN, TestStep, PV_Frequency, Ct_Power, Ct_Motor_Lv, PV_Date, QC_Date, QC_Capacitor, QC_Grade) VALUES (@p0, @p1, @p2, @p3, '3', '2026-11-02', '2026-11-03', '1.0.0', 'A')", serial, testStep, frequency, power)
    End Sub

    ''' <summary>Print.ini naming the three CUPS queues and the blank label files.</summary>
    Public Sub SavePrinters(Optional box As String = "BoxPrinter", Optional warranty As String = "WarrantyPrinter", Optional product As String = "ProductPrinter")
        Directory.CreateDirectory(ConfigDir)
        File.WriteAllText(Path.Combine(ConfigDir, "Print.ini"), String.Join("|",
            box, Path.Combine(Labels, "Box.lbx"), "BoxCode", "BoxText",
            warranty, Path.Combine(Labels, "Warranty.lbx"), "WarText",
            product, Path.Combine(Labels, "Product.lbx"), "ProdCode", "ProdText", "ProdDate") & "|", Text.Encoding.UTF8)
    End Sub

    ''' <summary>Points the b-PAC stand-in at a new file and returns its path.</summary>
    Public Function NewPrintLog() As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "bpac-" & Guid.NewGuid().ToString("N") & ".log")
        Environment.SetEnvironmentVariable("BPAC_PRINT_LOG", file)
        Return file
    End Function

    Public Function Printed(log As String) As String()
        Return If(File.Exists(log), File.ReadAllLines(log), New String() {})
    End Function

    ''' <summary>Types a code and presses 검색, then lets the program run until the search has ended.</summary>
    Public Function Search(main As MainForm, code As String, Optional seconds As Double = 30) As String
        main.txbPVSN.Text = code
        ' 검색 starts this search; left pending, the typed text would start a second one from
        ' ScanTimer (RePrintForm's dialog leaves the box as typed).
        SetField(main, "ScanTyped", False)
        main.btnEnter.PerformClick()
        Pump(Function() Not main.RunTimer.Enabled AndAlso main.txbPVSN.Text <> "제품 연결 대기" AndAlso main.txbPVSN.Text <> code, seconds)
        Return main.txbPVSN.Text
    End Function

    ''' <summary>Runs the action once on the first visible form of type T, e.g. a modal dialog.</summary>
    Public Sub WhenShown(Of T As Form)(action As Action(Of T))
        Dim watch As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler watch.Tick, Sub()
                                   Dim shown As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   If shown Is Nothing Then Exit Sub
                                   watch.Dispose()
                                   action(shown)
                               End Sub
        watch.Start()
    End Sub
End Module
