' Holds the program-wide settings and shared state: fixed names and table markers, frequency band
' limits, tone counts, grid colours, read/write timing and flags that the other modules set and
' read. Some values are computed from others once, when the module initialises. C_setting
' overwrites RwLatency and RWTSave from the settings file.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Module A_dim
    Public Const ProgName As String = "H777D-PMR"
    Public Const SuperKey As String = "SUPERKEY_PLACEHOLDER"
    Public Const CLn As Integer = 16
    Public Const CLm As Integer = 1  '比如是2,就是读写状态有2行
    Public CDn As Integer = 8
    ''' <summary>
    ''' Evaluated once at module start: with CDn = 8 this is 4 + 8 - 1 = 11, and assigning CDn later
    ''' does not update it.
    ''' </summary>
    Public CDp As Integer = 4 + CDn - 1
    Public CH1p As Integer '参看FORM_LOAD
    Public BandP As Integer
    Public CHUV As Integer

    ''' <summary>
    ''' The settings file sits beside the executable and is named after ProgName with .ini;
    ''' Setting_Resave rewrites this same path.
    ''' </summary>
    Public SettingPath As String = Application.StartupPath & "\" & ProgName & ".ini"
    ''' <summary>
    ''' Set to False at the end of FormLoad; the port selector handler in AFcom checks it.
    ''' </summary>
    Public Forminit As Boolean
    Public RunNG As Boolean
    Public Runcode As Boolean
    Public Runss As String
    Public RunClose As Boolean '窗体载入中..
    Public RunMessFilename As String
    Public Tnow9 As Long        '出厂时间或者我的生日,单位秒.通常为低10位数
    Public Tnow1 As Long        '出厂时间或者我的生日,单位秒.通常为低10位数

    Public Const CTCoff As String = "OFF"

    Public Const CHnum As Integer = 16         'A调,有16个通道,和区域无关
    Public CHNumNow As Byte


    ''' <summary>
    ''' 频率单位
    ''' </summary>
    ''' <remarks></remarks>
    Public FreqBand As Integer = 0 '0:MHZ  1:KHz
    Public CHdotN As Double = 100000
    Public CHRDp As Integer = 4
    Public AFCH_ColumnHeader_backcolor = Color.LightGray
    Public AFCH_ChannelNo_backcolor = Color.LightGray
    Public AFCH_DataEmpty_backcolor = Color.White
    Public Debug As Boolean = False
    Public DebugFilesave As Boolean = False
    Public NowPath As String = Application.StartupPath
    Public Handsk As String = "PROGRAM"
    Public Lang = "CHN" '语系
    Public PGmaxRead As Integer = 314
    Public CHac(127) As Byte '通道的用途,含APP.
    Public CHacN(500) As Byte

    Public DGV_clearcolor As Color = Color.Gainsboro
    Public FormMsgBoxbutton1 As Integer
    Public FormMsgBoxStyle As Integer
    ''' <summary>
    ''' The receive range 400 to 520 covers both UHF sub-ranges below, which overlap between 450 and
    ''' 470.
    ''' </summary>
    Public RXFQMin As Double = 400
    Public RXFQMax As Double = 520
    Public UHFmin1 As Double = 400
    Public UHFmax1 As Double = 470
    Public UHFmin2 As Double = 450
    Public UHFmax2 As Double = 520

    Public VHFmin1 As Double = 136
    Public VHFmax1 As Double = 174
    Public VHFmin2 As Double = 240
    Public VHFmax2 As Double = 260
    Public FormMsgBoxbuttoncode As Integer = 0 'MsgBox点击结果代码

    Public CHnameLen As Integer = 12
    Public Const ZA As Integer = &HF1 'CH罗列表头
    Public Const ZB As Integer = &HF3 'CH罗列表头
    Public Const RDP As Integer = &HE2
    Public Const RDP1 As Integer = &HE3
    Public Const RDP2 As Integer = &HE4
    Public CHB(10) As Integer
    Public CTCSSnn As Integer = 50
    Public DCSnn As Integer = 105
    ''' <summary>
    ''' Computed once from the initial counts, 50 + 105 * 2 = 260; changing CTCSSnn or DCSnn at run
    ''' time leaves it at 260.
    ''' </summary>
    Public ToneN As Integer = CTCSSnn + DCSnn * 2
    Public ToneIP As Integer
    Public ToneVV As Integer
    Public ToneRI As Integer
    Public ToneCI As Integer
    Public ToneWDC As Integer '读超时,写超时
    Public ToneWDL As Integer

    Public RI As Integer '接收的最高位,比如是211h发送时,是 1=211
    Public CI As Integer '接收的最低位,比如是211h发送时,是 0最低位为F1'  F1 F3
    Public Aband As Integer
    Public Bband As Integer
    ''' <summary>
    ''' Replaced when SettingINI_set finds the readwritelatency and rwtsave keys, and written back
    ''' by Setting_Resave.
    ''' </summary>
    Public RwLatency As Integer = 20
    Public RWCycles As Integer = 500
    Public RWTSave As Integer = 0

End Module
