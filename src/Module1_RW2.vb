''' <summary>
''' Drives a serial exchange with a connected product. CommandLoad builds the handshake bytes and a
''' table of 48 bank/address headers. Connect opens the port and runs the handshake, start and
''' acknowledge steps. WriteWTdata or ReadWTdata then works through the same 48 entries frame by
''' frame, and Disconnect sends 45 and closes the port. Written frames and read results share the WD
''' array: rows 0 to 3 of each column hold the header and the later rows hold data. Results pass
''' through the shared Runcode and RunNG flags and the ReadWriteForm progress bar, so CommandLoad
''' has to run before any connect, read or write.
''' </summary>
Module RW2_write

    Public Sub WriteWT() '将字库写入产品
        ReadWriteForm.Text = LangStr(1133) '写入RAM
        ReadWriteForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs connect, the full frame write and disconnect in that order. Returns True only when
    ''' every step succeeds; otherwise it shows the failure message and closes the port.
    ''' </summary>
    Public Function WriteFromWT() As Boolean
        ' Data rows 4 to 11 of the first two frames are forced to FF before sending, overriding
        ' whatever WD held for them.
        For i = 0 To 1
            For ii = 4 To 11
                WD(ii, i) = &HFF
            Next
        Next
        ReadWriteForm.PG.Maximum = PGmaxRead
        ReadWriteForm.PG.Value = 0
        Runcode = True
        Runcode = RW_Connect.Connect() '连接产品
        ' Connect reports a failed handshake step by setting RunNG rather than through its return
        ' value, so this test is what skips the data transfer after such a failure.
        If RunNG = 0 Then
            RunNG = Not WriteWTdata(True)
            ' Jumps past the success branch so the failure message and port close below run.
            If RunNG Then GoTo Failed
            If Runcode Then
                ReadWriteForm.PG.Value = ReadWriteForm.PG.Maximum
                Runcode = RW_Connect.Disconnect() '挂断产品连接
                System.Windows.Forms.Application.DoEvents()
                FormMsgBox(LangStr(1432), 2, LocalizedStrings(1420, LanguageIndex), 300, 160)
                Return True
            End If
        End If
Failed:
        ' Reached by the jump or by falling through after a failed Connect; either flag being bad
        ' leads to the failure message and a port close.
        If Not Runcode Or RunNG Then
            FormMsgBox(LangStr(1432), 21, LocalizedStrings(1421, LanguageIndex), 600, 160)
            COMclose() '关闭串口
        End If
        Return False
    End Function

    ''' <summary>
    ''' Sends each WD column from 0 to WriteBuffn - 1 as one frame and requires exactly one reply
    ''' byte matching 06 for each, stopping at the first failure. With disp set, every exchange is
    ''' logged. RunNG is left as the inverse of the result.
    ''' </summary>
    Function WriteWTdata(disp As Boolean) As Boolean
        ' Frame holds CLn + 1 bytes, filled from rows 0 to CLn of column jj.
        Dim Frame(CLn) As Byte
        For jj As Integer = 0 To WriteBuffn - 1
            Try
                For i As Integer = 0 To CLn
                    Frame(i) = WD(i, jj)
                Next
                If Not SC_Send.SCsend1(Frame, CLn, 1, 50, 1, "06") Then Runcode = False
                If Not SC_Send.ReceivedCount = 1 Then Runcode = False
                If Not Runcode Then
                    ' The failing exchange is logged before returning, so the log shows what was
                    ' sent and received.
                    If disp Then Z_disp.AppendStatusLine(Runcode, ">>" & SC_Send.SentText & " ,<<" & SC_Send.ReceivedText, SendTick, False)
                    Return False
                End If
                If disp Then Z_disp.AppendStatusLine(Runcode, ">>" & SC_Send.SentText & " ,<<" & SC_Send.ReceivedText, SendTick, False)
                ' Setting Value above PG.Maximum throws, and the Catch turns that into a failed
                ' transfer. PGmaxRead therefore has to allow three Connect steps plus one step per
                ' frame.
                ReadWriteForm.PG.Value += 1
            Catch ex As Exception
                Runcode = False
            End Try
            If Not Runcode Then Exit For
        Next
        RunNG = Not Runcode
        Return Runcode
    End Function
End Module

Module RW2_read

    Public ReadDelay As Integer
    Public Sub ReadWT() '从产品读出配置
        ReadWriteForm.Text = LangStr(1132) '读出RAM
        ReadWriteForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads the received data into the form only after a successful read. Any exception from
    ''' reading or loading is swallowed, so the caller sees no error.
    ''' </summary>
    Public Sub Readclick()
        Try
            If ReadFromWT() Then
                ReadToLoad() '读取加载到窗体
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same connect, transfer and disconnect sequence as WriteFromWT. A failed
    ''' ReadWTdata leaves Runcode False, which drops into the failure branch below without a jump.
    ''' </summary>
    Public Function ReadFromWT() As Boolean
        ReadWriteForm.PG.Maximum = PGmaxRead
        ReadWriteForm.PG.Value = 0
        Runcode = True
        Runcode = RW_Connect.Connect() '连接产品
        If RunNG = 0 Then
            RunNG = Not ReadWTdata(True)
            If Runcode Then
                ReadWriteForm.PG.Value = ReadWriteForm.PG.Maximum
                Runcode = RW_Connect.Disconnect() '挂断产品连接
                System.Windows.Forms.Application.DoEvents()
                FormMsgBox(LocalizedStrings(1432, LanguageIndex), 2, LangStr(1418), 300, 160)
                Return True
            End If
        End If
        If Not Runcode Or RunNG Then
            FormMsgBox(LocalizedStrings(1432, LanguageIndex), 21, LangStr(1419), 600, 160)
            COMclose() '关闭串口
        End If
        Return False
    End Function

    ''' <summary>
    ''' For each entry, sends the 4-byte read request from ReadAddr and expects exactly 12 reply
    ''' bytes. It copies reply bytes 4 through CDp into the same WD column, then sends 06 and
    ''' requires 06 back.
    ''' </summary>
    Public Function ReadWTdata(disp As Boolean) As Boolean
        Dim Frame(3) As Byte
        For jj As Integer = 0 To WriteBuffn - 1
            Try
                For iii As Integer = 0 To 3
                    Frame(iii) = ReadAddr(jj, iii)
                Next
                If Not SC_Send.SCsend1(Frame, 4, 1, 50, 12, "") Then Runcode = False
                If Not SC_Send.ReceivedCount = 12 Then Runcode = False
                If Not Runcode Then
                    If disp Then Z_disp.AppendStatusLine(Runcode, ">>" & SC_Send.SentText & " ,<<" & SC_Send.ReceivedText, SendTick, False)
                    Return False
                End If
                ' Rows 0 to 3 keep the write header built by CommandLoad, so a column read here
                ' can be written back unchanged by WriteWTdata.
                For j As Integer = 4 To CDp
                    WD(j, jj) = ReceivedBytes(j)
                Next
                If disp Then Z_disp.AppendStatusLine(Runcode, ">>" & SC_Send.SentText & " ,<<" & SC_Send.ReceivedText, SendTick, False)
                ReadWriteForm.PG.Value += 1
                ' The acknowledgement result becomes Runcode, so a missing 06 ends the loop even
                ' though this frame's data was already stored.
                Runcode = SC_Send.SCsend1(AckCommand, 1, 10, 50, 1, "06")
            Catch ex As Exception
                Runcode = False
            End Try
            If Not Runcode Then Exit For
        Next
        RunNG = Not Runcode
        Return Runcode
    End Function
End Module


Module RW_Connect

    Public MSCOMMFlag As Boolean
    Public ReceivedType As Integer
    Public ModelInformation As String
    Public ModeType As Byte

    ''' <summary>
    ''' Opens the port, then sends the handshake, a single 02 expecting an 8-byte reply, and a
    ''' single 06 expecting 06 back, advancing the progress bar once per step. Returns False only
    ''' when the port cannot be opened. A failed step instead sets RunNG, logs Runss and
    ''' disconnects, and the function still returns True.
    ''' </summary>
    Public Function Connect() As Boolean
        If Not COMopen(True) Then '打开串口
            AppendStatusLine(False, "端口" & MainForm.StatusLabel4.Text & " 通讯失败!", 0, DebugFilesave) '测试通讯失败
            Return False
        Else
            AppendStatusLine(True, MainForm.StatusLabel4.Text & " 已开启", 0, DebugFilesave) '测试通讯成功
            Dim WTRT As Long = 200
            Try
                If Not SC_Send.SCsend1(SC_Command.HandshakeCommand, SC_Command.HandshakeCommandLength, WTRT, 300, 1, "06") Then Runss = "握手命令失败 " & SC_Send.ReceivedText : Runcode = False : GoTo Failed
                AppendStatusLine(True, "握手 >> " & SC_Send.SentText & "  << " & SC_Send.ReceivedText & "  T" & SC_Send.ElapsedPolls, SendTick, False) '测试通讯成功
                ReadWriteForm.PG.Value += 1
                If Not SC_Send.SCsend1(SC_Command.StartCommand, 1, WTRT, 100, 8, "") Then Runss = "02 返回失败" & SC_Send.ReceivedText : Runcode = False : GoTo Failed
                AppendStatusLine(True, "02   << " & SC_Send.ReceivedText & "  T" & SC_Send.ElapsedPolls, SendTick, False) '测试通讯成功
                ReadWriteForm.PG.Value += 1
                ' The full 8-byte start reply is kept as text, and its byte 5 as ModeType.
                ModelInformation = SC_Send.ReceivedText
                ModeType = SC_Send.ReceivedBytes(5)
                If Not SC_Send.SCsend1(SC_Command.AckCommand, 1, WTRT, 100, 1, "06") Then Runss = "06 返回失败 " & SC_Send.ReceivedText : Runcode = False : GoTo Failed
                AppendStatusLine(True, "06   << " & SC_Send.ReceivedText & "  T" & SC_Send.ElapsedPolls, SendTick, False) '测试通讯成功
                ReadWriteForm.PG.Value += 1
            Catch ex As Exception
                Runcode = False
            End Try

' Reached by the jump from a failed step or by falling through; the Not Runcode test tells the two
' apart.
Failed:
            If Not Runcode Then
                RunNG = True
                AppendStatusLine(Runcode, Runss, SendTick, DebugFilesave)
                Disconnect() '挂断产品连接
            End If

            Return True
        End If
    End Function

    ''' <summary>
    ''' Sends 45 without checking the reply content, logs, closes the port and resets Runcode to
    ''' True. After it returns, an earlier failure is visible only through RunNG.
    ''' </summary>
    Public Function Disconnect() As Boolean '挂断产品连接
        Try
            If SC_Send.SCsend1(SC_Command.DisconnectCommand, 1, 100, 500, 1, "") Then Runss = "45    << " & SC_Send.ReceivedText
        Catch ex As Exception
            Runcode = False
        End Try
        ' When Runcode was already False on entry, the logged text is replaced by this failure
        ' line.
        If Not Runcode Then Runss = ">>45 返回失败  <<" & SC_Send.ReceivedText & "  ,T" & SC_Send.ElapsedPolls
        AppendStatusLine(True, Runss, SendTick, DebugFilesave)
        COMclose() '关闭串口
        Runcode = True
        Return Runcode
    End Function

End Module


Module RW_SendStart
    Public SendInProgress As Boolean
    ''' <summary>
    ''' Runs three request/reply steps on SerialPort1 using the single bytes WriteBuf(2,0),
    ''' WriteBuf(3,0) and WriteBuf(4,0). Returns False on any timeout, on a second reply other than
    ''' 06, or on an exception in the third step.
    ''' </summary>
    Function SendStart() As Boolean
        Dim ii As Integer = 0
        Dim TXb(6) As Byte
        Dim TXbb(0) As Byte
        Dim TXbbb(0) As Byte
        Dim TXbbbb(0) As Byte
        Dim t As Long
        SendInProgress = True
        SendStart = True
        For i = 0 To 6
            TXb(i) = WriteBuf(1, i)
        Next i
        TXbb(0) = WriteBuf(2, 0)
        TXbbb(0) = WriteBuf(3, 0)
        TXbbbb(0) = WriteBuf(4, 0)
        With MainForm.SerialPort1
            .DiscardOutBuffer()
            .DiscardInBuffer()
            Sleep(2)
            .Write(TXbb, 0, 1)
            t = 0
            ' Polls BytesToRead without sleeping. Because t counts polls, TIMEREAD is a poll
            ' count, not a time unit.
            Do
                t += 1
                ReceivedCount = .BytesToRead
            Loop Until t > TIMEREAD Or ReceivedCount >= 8
            If t > TIMEREAD Then
                SendStart = False
            Else
                ReceivedCount = .BytesToRead
                RRW = Nothing
                ' Reads everything pending, which can be more than the 8 bytes waited for.
                ReDim RRW(ReceivedCount - 1)
                MainForm.SerialPort1.Read(RRW, 0, ReceivedCount)
                ' Byte 5 of the first reply picks BandP: F4 or F5 give 6, F8 gives 2 and FA gives
                ' 3. Any other value leaves BandP unchanged.
                Select Case RRW(5)
                    Case &HF4
                        BandP = 6
                    Case &HF5
                        BandP = 6
                    Case &HF8
                        BandP = 2
                    Case &HFA
                        BandP = 3
                End Select
                .DiscardOutBuffer()
                .DiscardInBuffer()
                .Write(TXbbb, 0, 1)
                t = 0
                Do
                    t += 1
                    ReceivedCount = .BytesToRead
                Loop Until t > TIMEREAD Or ReceivedCount = 1
                If t > TIMEREAD Then
                    SendStart = False
                Else
                    RRW = Nothing
                    ReDim RRW(ReceivedCount - 1)
                    MainForm.SerialPort1.Read(RRW, 0, ReceivedCount)
                    ii = UBound(RRW)
                    ' Only a reply of exactly 06 lets the third step run.
                    If RRW(0) = 6 Then SendStart = True Else SendStart = False : GoTo Failed
                    Try
                        .DiscardOutBuffer()
                        .DiscardInBuffer()
                        .Write(TXbbbb, 0, 1)
                        t = 0
                        Do
                            t += 1
                            ReceivedCount = .BytesToRead
                        Loop Until t > TIMEREAD Or ReceivedCount = 6
                        If t > TIMEREAD Then SendStart = False : GoTo Failed
                        RRW = Nothing
                        ReDim RRW(ReceivedCount - 1)
                        .Read(RRW, 0, ReceivedCount)
                        Dim Bios_Password As String = ""
                        ' Joins the reply bytes into one hex string with two digits per byte, so
                        ' bytes 0A and 1F become 0A1F.
                        For ii = 0 To UBound(RRW)
                            Bios_Password = Replace(Bios_Password & FormatHexByte(RRW(ii)), " ", "")
                        Next ii
                    Catch
                        SendStart = False
                        Exit Function
                    End Try
                End If
            End If
Failed:
        End With
    End Function
End Module


Module SC_Command

    ''' <summary>
    ''' Filled by CommandLoad with a leading 02 followed by the character codes of Handsk.
    ''' </summary>
    Public HandshakeCommand As Byte()
    Public HandshakeCommandLength As Integer
    Public ProgramCommandText As String = "02 50 52 4F 47 52 41 4D"
    Public StartCommand() As Byte = {2}
    Public AckCommand() As Byte = {6}
    Public DisconnectCommand() As Byte = {&H45}
    ''' <summary>
    ''' Number of entries in WriteBuf, ReadAddr and WD that the read and write loops work through;
    ''' CommandLoad resets it to 48.
    ''' </summary>
    Public WriteBuffn As Integer = 48
    ''' <summary>
    ''' Each row is a read request of 52, bank, address and 8. Only rows 0 to WriteBuffn - 1 are
    ''' filled.
    ''' </summary>
    Public ReadAddr(200, 3) As Byte
    '/////////命令装载
    Public Sub CommandLoad()
        TIMEREAD = 400000
        Dim t As String
        Dim kk As Integer = Handsk.Length
        ' ReDim to kk gives kk + 1 bytes, so a 3-character Handsk becomes 02 plus three codes, a
        ' length of 4.
        ReDim HandshakeCommand(kk)
        HandshakeCommand(0) = 2
        For i As Integer = 1 To kk
            t = Mid(Handsk, i, 1)
            HandshakeCommand(i) = Asc(t)
        Next
        HandshakeCommandLength = kk + 1

        ' Entries 0 to 31 cover bank 0, addresses 00 to F8 in steps of 8. The largest value, i*8 =
        ' 248, still fits in a byte.
        For i = 0 To 31
            WriteBuf(i, 0) = &H57
            WriteBuf(i, 1) = 0
            WriteBuf(i, 2) = i * 8
            WriteBuf(i, 3) = 8
        Next i
        WriteBuf(32, 0) = &H57
        WriteBuf(32, 1) = 1
        WriteBuf(32, 2) = &H0
        WriteBuf(32, 3) = 8
        WriteBuf(33, 0) = &H57
        WriteBuf(33, 1) = 1
        WriteBuf(33, 2) = &H8
        WriteBuf(33, 3) = 8
        ' Entries 34 to 45 cover bank 3, addresses 80 to D8. For example, i = 45 gives ii = 11,
        ' and 11*8 + 80h = D8h.
        For i = 34 To 45
            Dim ii As Integer = i - 34
            WriteBuf(i, 0) = &H57
            WriteBuf(i, 1) = 3
            WriteBuf(i, 2) = ii * 8 + &H80
            WriteBuf(i, 3) = 8
        Next i
        WriteBuf(46, 0) = &H57 'b0~bf
        WriteBuf(46, 1) = 2
        WriteBuf(46, 2) = &HB0
        WriteBuf(46, 3) = 8
        WriteBuf(47, 0) = &H57 'b0~bf
        WriteBuf(47, 1) = 2
        WriteBuf(47, 2) = &HB8
        WriteBuf(47, 3) = 8
        WriteBuffn = 48

        For i As Integer = 0 To WriteBuffn - 1
            ReadAddr(i, 0) = &H52
            ReadAddr(i, 1) = WriteBuf(i, 1)
            ReadAddr(i, 2) = WriteBuf(i, 2)
            ReadAddr(i, 3) = 8
            WD(0, i) = &H57
            WD(1, i) = WriteBuf(i, 1)
            WD(2, i) = WriteBuf(i, 2)
            WD(3, i) = 8
        Next
    End Sub

    ''' <summary>
    ''' Parses space-separated two-digit hex tokens of S into row P of WriteBuf from column 0 on,
    ''' and stores the last column used in ComD(P). For example, "02 50 52" puts 02, 50 and 52 in
    ''' columns 0 to 2 and sets ComD(P) = 2. If the last token is not exactly two characters, it is
    ''' dropped and ComD(P) is left unchanged.
    ''' </summary>
    Public Sub StrData(P As Integer, S As String)
        Dim SS As String = Trim(S)
        Dim kk As Integer
        Dim Hex As Integer
        Dim dataIndex = -1
        Do
            Hex = InStr(SS, " ")             ' Hex地址搜索
            Select Case Hex
                Case 0
                    If Len(SS) = 2 Then
                        kk = Val("&H" & SS)
                    Else
                        Exit Sub
                    End If
                    dataIndex = dataIndex + 1
                    WriteBuf(P, dataIndex) = kk
                ' A space at position 3 means the first token has two characters. It is stored,
                ' and the rest of the string becomes the next input.
                Case 3
                    kk = Val("&H" & Mid(SS, 1, 2))
                    dataIndex = dataIndex + 1
                    WriteBuf(P, dataIndex) = kk
                    SS = Trim(Mid(SS, Hex + 1, Len(SS) - Hex))
                Case Else
            End Select
        Loop Until Hex = 0
        ComD(P) = dataIndex
    End Sub
    ''' <summary>
    ''' Pads the result to two digits, so 10 gives 0A and 255 gives FF.
    ''' </summary>
    Public Function FormatHexByte(n As Byte) As String
        Dim Ss As String = Hex(n)
        If n < 16 Then Ss = "0" & Ss
        Return Ss
    End Function
End Module
