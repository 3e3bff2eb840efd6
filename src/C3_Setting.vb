''' <summary>
''' Reads Setting.ini, keeping each raw line for saving and a lowercased, space-free copy for
''' parsing, then sets the language and reads the master key, radio name, COM port, band table,
''' channel count and communication string into module-wide fields. Language_set1 has to run before
''' SelectIni, which uses the LangFlag it sets to load Chinese.dat or English.dat into the matching
''' LocalizedStrings column for LangChanged. Language_set2 writes the parsed copy back and
''' Setting_save writes the raw one, each replacing only the first two lines.
''' </summary>
Module C3_Setting
    ''' <summary>
    ''' Band tables indexed by band number: FREQSELECT holds the label text, and SetRXFQMin and
    ''' SetRXFQMax hold the limits. Language_set1 fills them from the file, and the Populate
    ''' routines overwrite the first entries.
    ''' </summary>
    Public FREQSELECT(100) As String, SetRXFQMax(100) As Integer, SetRXFQMin(100) As Integer
    Public DefaultRxFreqMax As Double = 470       '設定RX頻率上限
    Public DefaultRxFreqMin As Double = 400    '設定RX頻率下限

    Public Com1Max As Integer    '設定RX頻率個數
    Public CHMAX As Integer    '設定通道數
    Public SetLang(1000) As String      'Setting.ini 存入變數
    Public FileLong As Integer ' 檔案行數
    Public SetLangn As Integer ' 後續 多國語系時會增多

    Public ReadOrWrite As String    '設定讀寫動作
    Public AllKey As String '設定萬能碼
    Public HANDSRT As String '設定通訊字串
    Public DatFirstName As String ' 設定讀到Dat檔第一行
    Public DatFirstName1 As String ' 設定讀到Dat檔第一行
    Public SaveComport As String ' 記錄PC的通訊 COMXX
#Region "多國語系用"
    Public SetL0ng(100) As String    ' 用SetLang 整理出
    Public PathLong As Short
    Public LangFlag As Boolean

    Public LangStr(2000) As String    '語系所需要的文字
    ''' <summary>
    ''' Row is the numeric key from the language file and column is LanguageIndex; only keys 1001 to
    ''' 1999 are stored.
    ''' </summary>
    Public LocalizedStrings(2000, 1) As String
    Public SettingLines(1000) As String    ' 記錄Dat 用來存檔用
    Public INILen As Integer
    Public LanguageIndex As Integer    ' 0,1=> 0 是Chinese 1是English 要改程式要稍微改 
#End Region
    Public CB1Flag As Boolean = False

    Sub Language_set1()
        '
        ' 用DAT 增加保留字元  取消空白 與大寫 設定快選CH 的最大個數 計算總CH 數
        ' 位置1: 20070620  
        '--功能: 設定語系 .Dat 檔 
        '---語系讀取   
        Dim StartLine As Integer
        Dim locEqual As Integer    '等號位置
        Dim SdataSerial As String

        F_File.DATpath = System.Windows.Forms.Application.StartupPath & "\Setting.ini"
        ' The return value is not acted on; the steps below read SetLang as the loaded lines and
        ' FileLong as their count.
        If F_File.DAT_Load(F_File.DATpath, SetLang, FileLong, True, False) Then  ' 讀取Dat 檔到變數 DAT(*)
        End If

        If FileLong = 0 Then    ' 無設定檔
        End If

        '引用Cell0n  ---函式 Replace 讀出到記憶體
        For n = 0 To FileLong
            ' Copied before normalizing, since the next step overwrites SetLang(n) in place.
            SettingLines(n) = SetLang(n)    ' 用來存檔用
            Try
                ' An unset entry is Nothing, which VB compares equal to "", so it is skipped.
                ' Stripping spaces and lowercasing makes every later match ignore both, e.g.
                ' "Radio Name = X" becomes "radioname=x".
                If SetLang(n) <> "" Then
                    SetLang(n) = Replace(SetLang(n), " ", "").ToLower  ' 消除空白
                End If
            Catch ex As Exception
            End Try
        Next
        SetLangn = FileLong    ' 計算字數

        ' Only a first line of exactly "language=chinese" selects Chinese (index 0); any other
        ' text, including an empty file, gives English (index 1).
        Select Case Replace(SetLang(0), " ", "").ToLower
            Case "language=chinese"
                LangFlag = True
                LanguageIndex = 0
            Case Else
                LangFlag = False
                LanguageIndex = 1
        End Select

        '    [Frequency]     ---第二段 設定Rx TX 的頻率
        '1=VOL1=0
        '2=VOL2=0
        '3=CH1=00000000
        '4=CH2=0
        '5=CH3=0

        '    [CHNO]     ' ---第三段設定頻率表
        '1=446.000      
        '2=446.000
        '3=446.000
        '4=446.000

        For n = 0 To FileLong    ' 搜尋抓設定檔到第幾行要結束
            ' StartLine becomes the line after the last [frequency] header and locEqual the line
            ' before the last [channel] header; if a header is absent, its variable stays 0.
            If SetLang(n) = "[frequency]" Then StartLine = n + 1    ' [Frequency] ---設定第幾行開始運作
            If SetLang(n) = "[channel]" Then locEqual = n - 1    ' locequel 第幾行結束
        Next

        '
        Dim DataFQ As String
        Dim loc0 As Integer, Loc1 As Integer

        ' COM1  i.e Rx or Tx GHz
        For n = 0 To StartLine    ' 從第一行Scan 到StartLine(Frequency to CH 之間) 設定的資料讀到Fq GHz 値
            DataFQ = Replace(SetLang(n), " ", "")
            If Mid(DataFQ, 1, 9).ToLower = "masterkey" Then
                ' "masterkey=" is 10 characters, so this takes the 6 characters after it, e.g.
                ' "masterkey=123456" gives "123456".
                AllKey = Mid(Replace(SetLang(n), " ", ""), 11, 6)

            ElseIf Mid(Replace(SetLang(n), " ", ""), 1, 9).ToLower = "radioname" Then
                loc0 = InStr(DataFQ, "[")
                Loc1 = InStr(DataFQ, "]")
                ' The bracketed part; without "[" and "]" both positions are 0 and it is "".
                DatFirstName1 = Mid(DataFQ, loc0 + 1, Math.Max(0, Loc1 - loc0 - 1))
                DatFirstName = Mid(DataFQ, 11, Len(DataFQ) - 10).ToUpper    ' 設定個別機種

            ElseIf Mid(DataFQ, 1, 7).ToLower = "comport" Then
                ' Text after the 8-character "comport=", e.g. "comport=3" gives "3", so the serial
                ' port becomes COM3.
                SaveComport = Mid(DataFQ, 9, Len(DataFQ) - 8)
                MainForm.StatusLabel4.Text = "COM" & SaveComport
                MainForm.SerialPort1.PortName = "COM" & SaveComport
            End If
        Next

        Dim FqValue0(100) As String    ' 設定頻率 名稱
        Dim FqValueMin(100) As String    ' 設定最低頻率
        Dim FqValueMax(100) As String    ' 設定最高頻率
        Dim DataFq0 As Integer    ' 設定頻率 數值
        Dim FqCount As Integer    ' 計算頻率個數
        FqCount = 0

        Dim FqLine As String

        For n = StartLine To locEqual    '---設定每一個Fq 的範圍 頻率選單 範圍個數
            FqLine = Replace(SetLang(n), " ", "")    ' 將所取得資料 先消除空白可顯示為 1=400.000
            loc0 = InStr(1, FqLine, "=")
            If loc0 <> 0 Then    '  =位置可以找到
                ' The band number is the single character just before "=", and the name is
                ' everything before that: "datamin2=400" has "=" at 9, so the number is "2" and
                ' the name is "datamin".
                DataFq0 = Val(Mid(FqLine, loc0 - 1, 1))    ' 設定數目
                Select Case (Mid(FqLine, 1, loc0 - 2)).ToLower
                    Case "fqvalue"
                        FREQSELECT(DataFq0) = Mid(FqLine, loc0 + 1, Len(FqLine) - loc0)    ' 取值 Freq Fqvalue 文字值
                        FqCount = FqCount + 1
                    Case "datamin"
                        ' Val reads the leading number and the Integer array rounds it, e.g.
                        ' "400.000" stores 400.
                        SetRXFQMin(DataFq0) = Val(Mid(FqLine, loc0 + 1, Len(FqLine) - loc0))    ' 取數值  SetRXFQMin最低值
                        FqCount = FqCount + 1
                    Case "datamax"
                        SetRXFQMax(DataFq0) = Val(Mid(FqLine, loc0 + 1, Len(FqLine) - loc0))    ' 取數值  SetRXFQMax最高值
                        FqCount = FqCount + 1
                End Select
            End If
        Next

        ' Three entries per band (fqvalue, datamin, datamax) are assumed, so nine matching lines
        ' give 3; other totals are rounded by the Integer conversion, e.g. 10 gives 3.
        Com1Max = FqCount / 3    ' ---設定頻率表範圍個數

        '3=CH1=00000000 ---設定CH パターン設定各段的CH値 一共0到49 幾個CH
        '4=CH2=0

        For n = locEqual To FileLong    ' 設定CH 的總值CHMAX()
            SdataSerial = Replace(SetLang(n), " ", "")    ' 將所取得資料 先消除空白可顯示為 1=400.000
            ' The line is already lowercased, so the upper-cased prefix matches "channel="; e.g.
            ' "channel=128" sets CHMAX to 128.
            If Mid(SdataSerial, 1, 7).ToUpper = "CHANNEL" Then
                CHMAX = Val(Mid(SdataSerial, 9, Len(SdataSerial) - 8))
            End If
            ' 設定碼
            If Mid(Replace(SetLang(n), " ", ""), 1, 13).ToLower = "communication" Then
                ' Takes up to 21 characters after the 14-character "communication=" prefix.
                HANDSRT = Mid(SdataSerial, 15, 21)
            End If
        Next

        MainForm.TSModelBand.Text = "Model Type: H777   Frequency : FRS"
    End Sub

    ''' <summary>
    ''' Rewrites Setting.ini from SetLang, the lowercased, space-free lines, with only the first two
    ''' replaced; entries 0 to FileLong - 1 are written.
    ''' </summary>
    Public Sub Language_set2()
        Dim path As String = System.Windows.Forms.Application.StartupPath + "\Setting.ini"
        Dim outFile As New System.IO.StreamWriter(path)
        Dim sComPort As String

        If LangFlag = True Then
            SetLang(0) = "Language = Chinese"    ' 文字
        Else
            SetLang(0) = "Language = English"    ' 文字
        End If
        Try
            sComPort = MainForm.SerialPort1.PortName
            ' Drops the three-letter "COM" prefix, so "COM5" gives "5". A name shorter than three
            ' characters makes Mid raise, and the catch then writes port 1.
            sComPort = Mid(sComPort, 4, sComPort.Length - 3)
            SetLang(1) = "Comport = " & sComPort
        Catch ex As Exception
            SetLang(1) = "Comport = 1"
        End Try
        For i As Integer = 0 To FileLong - 1
            outFile.WriteLine(SetLang(i))
            outFile.Flush()
        Next
        outFile.Close()
    End Sub

    Function SelectIni() As Boolean
        Dim strFile As String
        Dim iPos As Integer
        Dim sTemp As String
        Dim DataLine(1000) As String
        Dim LineData As Integer

        ' LineData selects the LocalizedStrings column and equals LanguageIndex, so the table and
        ' LangChanged agree.
        If LangFlag = True Then    ' Chinese ----設定語系到sTemp ---sTemp = Language = Chinese 
            strFile = System.Windows.Forms.Application.StartupPath + "\Chinese.dat"
            LineData = 0
            LanguageIndex = 0
        Else
            strFile = System.Windows.Forms.Application.StartupPath + "\English.dat"
            LineData = 1
            LanguageIndex = 1
        End If

        If F_File.DAT_Load(strFile, F_File.DAT, F_File.DATn, True, AppState.DebugFilesave) Then
        End If    ' 讀取Dat 檔到變數 DAT(*)

        Dim strTemp, buf As String
        Dim iKey As Integer

        For n As Integer = 0 To F_File.DATn - 1
            Try
                strTemp = F_File.DAT(n)
                ' Each line is "key = text"; e.g. "1008 = CH" gives key 1008 and text "CH". A
                ' non-numeric key makes CInt raise, and the catch skips that line.
                iPos = InStr(1, strTemp, "=")    ' 檢查字串中有無等號
                If iPos <> 0 Then    ' 可以找到後處理資料
                    buf = Trim(Mid(strTemp, 1, iPos - 1))
                    iKey = CInt(buf)
                    sTemp = Trim(Mid(strTemp, iPos + 1, strTemp.Length - iPos))
                    ' Keys 1000 and 2000, and any outside that range, are ignored.
                    If iKey > 1000 And iKey < 2000 Then    ' 開始1000, 元件1500 Dialog2000
                        LocalizedStrings(iKey, LineData) = sTemp
                        LangStr(iKey) = sTemp
                    End If
                End If
            Catch ex As Exception
            End Try
        Next


        Return True
    End Function

    Sub AF_Asetup()

    End Sub

    Public Sub NewLoad()

    End Sub

End Module
