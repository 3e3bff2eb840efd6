''' <summary>
''' State shared by the modules and forms: run flags, the command buffers, the channel layout and
''' the paths and switches that FormLoad sets up.
''' </summary>
Module AppState
    Public Runcode As Boolean     '上一步是否成功
    Public RunNG As Boolean       '通訊失敗
    Public Runss As String = ""   '失敗說明
    ' True while code fills controls, so change handlers skip writing the same values back.
    Public Forminit As Boolean
    Public SendTick As Long       '送出命令的時間
    Public RRW() As Byte          '收到的位元組

    Public Const CLn As Integer = 12    '一行資料位元組數 (W, 位址高, 位址低, 08, 8 個資料)
    Public Const CDp As Integer = 11    '讀取回應最後一個位元組
    Public Const CH1p As Integer = 2    '第 1 通道在 WD 的行
    Public Const CHnum As Integer = 16  '通道數
    Public Const PGmaxRead As Integer = 3 + 48    'Connect 3 步 + 48 區塊
    Public WriteBuf(500, CLn) As Byte   '命令表
    Public ComD(500) As Integer         '命令長度
    Public Handsk As String = "PROGRAM" '握手字串

    Public ProgName As String = "BF480"
    Public Debug As Boolean = False     '開啟除錯視窗
    Public DebugFilesave As Boolean = False    '記錄寫入 RunMess 檔
    Public NowPath As String = Application.StartupPath
    Public PathLoad As String = ""      '上次存檔路徑
    Public RunMessFilename As String = ""
    Public FreqBand As Integer
    Public BandP As Integer
    Public ToneN As Integer = 259       'QT/DQT 個數 (0 到 258)
    Public AFCH_ChannelNo_backcolor As Color = Color.LightSteelBlue
    Public AFCH_DataEmpty_backcolor As Color = Color.Gainsboro

    Public Const vbKeyBack As Integer = 8
    Public Const vbKeyReturn As Integer = 13

    Public Enum Language
        ChineseL = 0
        EnglishL = 1
    End Enum

    Public Enum FreqBandSeries
        UHF = 0
        VHF = 1
    End Enum

    ''' <summary>
    ''' Keeps PathLoad in LRT.log as its "Path = " line.
    ''' </summary>
    Sub SavePathLoad()
        IO.File.WriteAllText(Application.StartupPath + "\LRT.log", "Path = " & PathLoad & vbCrLf)
    End Sub
End Module
