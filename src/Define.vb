Imports System.IO.Ports

Module Define
    ''' <summary>
    ''' One SerialPort is created when the module loads and held in a public field, so every piece
    ''' of code that opens, closes or configures COM acts on the same port.
    ''' </summary>
    Public COM As SerialPort = New SerialPort
    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox
    Public ReadWriteFlag As Byte
    ''' <summary>
    ''' Arrays declared without a size stay Nothing until code assigns them; indexing any of these
    ''' five before then throws NullReferenceException.
    ''' </summary>
    Public InitConfig As UShort()
    Public IndataConfig As UShort()
    Public ModConfig As UShort()
    Public RealTimeData As UShort()
    Public BitData As UShort()
    ''' <summary>
    ''' VB gives upper bounds here, so LCD_Buffer holds 88 bytes, indexes 0 to 87.
    ''' </summary>
    Public LCD_Buffer(87) As Byte
    ''' <summary>
    ''' Hzk is 1024 rows of 24 bytes; Ezk below is 246 rows of 12, Tzk 512 rows of 24 and Qzk 512
    ''' rows of 12.
    ''' </summary>
    Public Hzk(1023, 23) As Byte
    Public Ezk(245, 11) As Byte
    Public Tzk(511, 23) As Byte
    Public Qzk(511, 11) As Byte
    ''' <summary>
    ''' Both brushes are made once at load and kept for the program's life; replacing one should
    ''' dispose the old brush.
    ''' </summary>
    Public LcdBackColor As SolidBrush = New SolidBrush(Color.GreenYellow)
    Public LcdFontColor As SolidBrush = New SolidBrush(Color.Black)
    Public InitStr() As String = {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师"}
    ''' <summary>
    ''' Seven slots, one per InitStr entry by index; keep both lengths equal.
    ''' </summary>
    Public InitValue(6) As String
    ''' <summary>
    ''' OperatePW is a 2-by-2 grid, indexes 0 to 1 in each dimension.
    ''' </summary>
    Public OperatePW(1, 1) As String
    Public Const Mode_Version As UShort = 10
    Public CRCL, CRCH As Byte
    Public InData As UShort()
    Public ModAddr As Byte
    ''' <summary>
    ''' Both flags start at 1 rather than the Byte default of 0.
    ''' </summary>
    Public RemoteControlFlag As Byte = &H1
    Public CancelFlag As Byte = &H1
    Public SpeedFlag As Boolean = True

    ''' <summary>
    ''' One declaration gives all four the Boolean type, each starting False.
    ''' </summary>
    Public Tmr_Rxd_Flag, Com_Hold, Com_Err, ComData_Err As Boolean
    Public OtherStrWord, OtherStrAsc, LabelStrWord, MenuString As String
    Public OtherStrWordUcode, OtherStrAscUcode, LabelStrWordUcode As String
    Public StrWordUcode, StrWord, StrWord560 As String
    Public ByteNum As String = ""
    Public WorkNum, DelayDisplayTime As Byte
    Public Tag_treeview As Integer
    Public Wi As Short = 0, Si As Short = 0, Oi As Short = 0, Qi As Short = 0
    Public WriteZiKuFlag As Boolean = True
    Public ZK_Num_HZ, ZK_Num_OHZ, ZK_Num_OASC, ZK_Num_Label As Integer
    Public Display_Str As Boolean = False
    Public Display_Output_Custom As Boolean = False
    Public EventLog(,) As String
    ''' <summary>
    ''' Only the names followed by () are arrays: GetName, GetActionName and GetValue are String
    ''' arrays, while CloseForm is a single String.
    ''' </summary>
    Public GetName(), GetActionName(), GetValue(), CloseForm As String
    Public ComCmd As Cmd
    ''' <summary>
    ''' All three are UShort arrays that stay Nothing until assigned.
    ''' </summary>
    Public JZSJData, JZDataBuf, JZAddrBuf As UShort()                         '校准数据

    Public OperatePower, YzCode As Byte      '操作权限
    Public KeyName, LanguageNameStr, LanguagePath As String
    Public WriteChinese, WriteOther As Boolean
    Public USB_Com As Boolean                                             'USB转串口标志

    Public Output_Frm_Num, Input_Frm_Num, Relay_define_Num, Sensor_Frm_Num, Bat_Frm_Num As Byte
    Public Sensor_Addr, Sensor_Addr1 As UInt32
    Public WStrWordUcodeFlag As Boolean = False
    ''' <summary>
    ''' Cmd is a value type, so a copy of ComCmd carries its own flags; set fields on ComCmd itself
    ''' for a change to reach the shared command state.
    ''' </summary>
    Public Structure Cmd
        Public RConfig As Boolean
        Public WConfig As Boolean
        Public RemoteControl As Byte
        Public RData As Boolean
        Public RModeConfig As Boolean
        Public ClrEventLog As Boolean
        Public ReadEventLog As Boolean
        Public ReadAlarmOrEventLog As Boolean
        Public ReadJZData As Boolean
        ''' <summary>
        ''' Unlike the Boolean request flags beside it, WriteJZData is a UInteger, so it holds a
        ''' number, not an on/off request.
        ''' </summary>
        Public WriteJZData As UInteger
    End Structure
    Public Enum Action As Byte
        报警停机 = 0
        警告 = 1
        指示 = 2
        总数 = 3
    End Enum
    ''' <summary>
    ''' With no type given the values are Integer, and 英文 = 1 is the value Info tests InitValue(1)
    ''' against.
    ''' </summary>
    Public Enum Language
        简体中文 = 0
        英文 = 1
        其它 = 2
    End Enum
    Public Const HMC6000_PY1 As Integer = 14     '第1级菜单偏移
    Public Const HMC6000_PY2 As Integer = 50     '第2级菜单的偏移
    Public Const HMC6000_PY3 As Integer = 225    '第3级菜单的偏移
    Public Const HMC6000_PY4 As Integer = 243     '第4级菜单的偏移
    Public Const HMC6000_PY5 As Integer = 261
    Public Const HMC6000_PY6 As Integer = 269
    Public Const HMC6000_PY7 As Integer = 365
    ''' <summary>
    ''' HMC6000_PY7 + 96 = 365 + 96 = 461, which still lies below HMC6000_PYMAX of 591.
    ''' </summary>
    Public Const HMC6000_PYStrStart As Integer = HMC6000_PY7 + 96
    Public Const HMC6000_PYMAX As Integer = 591

    Public Const JZ_PY1 As Integer = 27         '第1级菜单的偏移

    Public Const RealData_PY1 As Integer = 44     '第1级菜单的偏移
    Public Const RealData_PY2 As Integer = 55     '第2级菜单的偏移

    ''' <summary>
    ''' Both arrays have 13 slots, index 0 to 12, and pair up by index.
    ''' </summary>
    Public Config_string_define(12) As String
    Public Config_string_addr(12) As UShort
    Public ReturnFlag As Boolean
    Public InputIndex As Byte
    Public SensorIndex As Byte

    Public ControlType As UShort
    Public ActionType() As String
    Public Enum info_Text
        读取配置数据错误
    End Enum
    ''' <summary>
    ''' The message in the current language: the member's own text, or English where InitValue(1) is 1.
    ''' </summary>
    Public Function Info(ByVal text As info_Text) As String
        ' InitValue(1) is the slot paired with InitStr(1), 语言.
        If InitValue(1) = 1 Then Return "Read config data error"
        ' Enum.ToString returns the member's name, so 读取配置数据错误 itself is the text returned.
        Return text.ToString()
    End Function
End Module
