' Groups the form's private index enumerations, each numbered from zero, and a parameterless
' delegate type; in most of the enums the last member equals the count of members before it.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Enum ClassList
        Domestic_Set = 0
        Domestic_AS = 1
        Domestic_shop = 2
        OverSeas_Set = 3
        OverSeas_AS = 4
        Experience = 5
        ''' <summary>
        ''' Equals the six class members above it, so it can size arrays or bound loops indexed by
        ''' this enum.
        ''' </summary>
        MaxClass = 6 'ｸﾗｽの数
    End Enum
    Private Enum SaveList
        Info = 0
        Config = 1
        Print = 2
        MaxSave = 3 'ｾｰﾌﾞの数
    End Enum
    Private Enum CountList
        Total = 0
        Success = 1
        Fail = 2
        maxCount = 3 'Countの数
    End Enum
    Private Enum TrayDataList
        NumData = 0
        State = 1
        maxList = 2 'Trayのﾘｽﾄ数
    End Enum
    ''' <summary>
    ''' Unlike the other enums here, this one has no count member.
    ''' </summary>
    Private Enum ModeList
        Prod_Input = 0
        TDRecycle = 1
    End Enum
    Private Enum SearchList
        TestStep = 0
        Power = 1
        Depth = 2
        Serial = 3
        InputDate = 4
        Frequency = 5
        TestDate = 6
        Capacitor_FW = 7
        Grade = 8
        maxList = 9 'Listの数
    End Enum

    ''' <summary>
    ''' Any Sub without parameters matches this delegate.
    ''' </summary>
    Private Delegate Sub SerialDelegate()
End Class
