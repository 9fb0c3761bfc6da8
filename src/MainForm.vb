Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Const members declared without an access modifier are Private in a VB class, and their
    ''' values are fixed when the code is compiled; TDMinLength is one below TDMaxLength, so
    ''' together they allow a span of 9 to 10.
    ''' </summary>
    Const TDMaxLength As Short = 10
    Const TDMinLength As Short = 9
    Const InputCntVal As Short = 10
    Const LimitWhile As Short = 5

    Private TDSNHead1 As String
    Private TDSNHead2 As String

    ''' <summary>
    ''' Class-level Dim fields are Private, exactly like the fields declared with Private above, and
    ''' String fields start as Nothing rather than as a string.
    ''' </summary>
    Dim DBCmd As String
    Dim tmpCmdMessage As String

    Dim rxMessage As String
    Dim cmdMessage As String

    ''' <summary>
    ''' This Boolean, like ThreadSwitch below, starts as False until code assigns it.
    ''' </summary>
    Dim ThreadStop As Boolean

    Dim SerialNum As String
    Dim NowDate As String
    Dim NowTime As String

    Dim OptionChange As Boolean

    Dim IDName As String '모델코드와 연결 
    Dim ModelCode As String
    Dim TypeCode As String
    Dim ColorCode As String
    Dim ClassCode As String
    Dim ProdCode As String

    Dim TDUseCompare As Boolean 'TD비교 사용

    ''' <summary>
    ''' Arrays declared without bounds are Nothing until they are sized or assigned, so indexing
    ''' RegNumber, TDData, TDDataTxb, SaveName, CountSelect or ClassNumber before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim RegNumber() As Integer '01 = Type , 02 = Model , 03 = Row

    Dim InputCnt As Short
    ''' <summary>
    ''' TrayData is a rectangular two-dimensional array, so every row has the same length once it is
    ''' sized.
    ''' </summary>
    Dim TrayData(,) As Integer
    Dim TDData() As String
    Dim TDDataTxb() As System.Windows.Forms.TextBox
    Dim NowMode As Short

    Private SaveName() As String 'Optionform
    Dim CountSelect() As Integer 'Optionform

    Dim ErrorData As Boolean

    Dim ClassNumber() As Short

    ''' <summary>
    ''' Invoking this delegate field while it is still Nothing throws a NullReferenceException, so
    ''' it must be assigned a SerialDelegate before it is called.
    ''' </summary>
    Dim SerialDelegateFunc As SerialDelegate

    ''' <summary>
    ''' Runthread holds Nothing until a Thread instance is assigned to it.
    ''' </summary>
    Dim Runthread As Thread
    Dim ThreadSwitch As Boolean

    ''' <summary>
    ''' The Windows Forms designer pattern uses this container to hold non-visual components that
    ''' belong to the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses, and assigning a
    ''' new control to a field moves those handlers to the new instance; Friend exposes the controls
    ''' to the whole assembly.
    ''' </summary>
    Friend WithEvents pnPtWar_Label As Panel
    Friend WithEvents txbPtWar_Label As TextBox
    Friend WithEvents lbPtWar_Label As Label
    Friend WithEvents btnPtWar_Ch1 As Button
    Friend WithEvents pnPtWar_Name As Panel
    Friend WithEvents txbPtWar_Name As TextBox
    Friend WithEvents lbPtWar_Name As Label
    Friend WithEvents gbPrintUse As GroupBox
    Friend WithEvents gbPrintEach As GroupBox
    Friend WithEvents ckbProdPnt As CheckBox
    Friend WithEvents ckbWarPnt As CheckBox
    Friend WithEvents ckbBoxPnt As CheckBox
    Friend WithEvents gbPrintDefault As GroupBox
    Friend WithEvents pnPtCount As Panel
    Friend WithEvents nudPtCount As NumericUpDown
    Friend WithEvents lbPtCount As Label
    Friend WithEvents rdbEachPnt As RadioButton
    Friend WithEvents rdbAllPnt As RadioButton
    Friend WithEvents pnPtProd_Date As Panel
    Friend WithEvents txbPtProd_Date As TextBox
    Friend WithEvents lbPtProd_Date As Label
    Friend WithEvents pnRegColor As Panel
    Friend WithEvents cboRegColor As ComboBox
    Friend WithEvents lbRegColor As Label
    Friend WithEvents txbPDColor As TextBox
    Friend WithEvents pnRegClass As Panel
    Friend WithEvents cboRegClass As ComboBox
    Friend WithEvents lbRegClass As Label
    Friend WithEvents dfName As DataGridViewTextBoxColumn
    Friend WithEvents dfModel As DataGridViewTextBoxColumn
    Friend WithEvents dfType As DataGridViewTextBoxColumn
    Friend WithEvents dfCountry As DataGridViewTextBoxColumn
    Friend WithEvents dfAgency As DataGridViewTextBoxColumn
    Friend WithEvents dfColor As DataGridViewTextBoxColumn
    Friend WithEvents dfClass As DataGridViewTextBoxColumn
    Friend WithEvents gbOpAlto As GroupBox
    Friend WithEvents ckbOpAlto As CheckBox
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents gbChoice As GroupBox
    Friend WithEvents pnTray As Panel
    Friend WithEvents nudTray As NumericUpDown
    Friend WithEvents lbTray As Label
    Friend WithEvents pnNowNum As Panel
    Friend WithEvents txbNowNum As TextBox
    Friend WithEvents lbNowNum As Label
    Friend WithEvents gbNowTray As GroupBox
    Friend WithEvents txbTrayMax As TextBox
    Friend WithEvents lbTrayNow As Label
    Friend WithEvents txbTrayMin As TextBox
    Friend WithEvents btnTraySetting As Button
    Friend WithEvents pnSerialCheck As Panel
    Friend WithEvents nudSerialCheck As NumericUpDown
    Friend WithEvents lbSerialCheck As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents gbManager As GroupBox
    Friend WithEvents ckbManager As CheckBox

End Class
