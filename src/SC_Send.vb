''' <summary>
''' Writes byte frames to MainForm.SerialPort1, and SCsend1 also collects and checks the reply. Each
''' send clears RRcheck, stamps SendTick and keeps the outgoing bytes as hex text in SentText.
''' SCsend1 leaves the reply in ReceivedBytes and ReceivedText and gives its verdict through
''' RRcheck, Runcode and RunNG.
''' </summary>
Module SC_Send
    Public ReceivedCount As Integer
    Public ReceivedBytes() As Byte
    ''' <summary>
    ''' Copies CLn bytes from row U of WriteBuf into WriteBuffer and returns RRcheck as the last
    ''' send left it, without using the port.
    ''' </summary>
    Function SCsendU(U As Integer, N As Integer, DT As Long, TTN As Integer, RN As Integer, Checkss As String) As Boolean
        For N1 As Integer = 0 To CLn - 1
            WriteBuffer(N1) = WriteBuf(U, N1)
        Next N1
        SCsendU = RRcheck
    End Function

    Public SentText As String
    Public ReceivedText As String
    Public RRcheck As Boolean
    Public WriteBuffer() As Byte
    Public ElapsedPolls As Long
    Function SCsendTX(b() As Byte, N As Integer, DT As Long, TTN As Integer, RN As Integer, Checkss As String) As Boolean
        RRcheck = False
        With MainForm.SerialPort1
            SendTick = My.Computer.Clock.TickCount
            Try
                SentText = Array_string(b, 0, N - 1)
                ' Both buffers are emptied first, so stale bytes can't be read as this frame's
                ' reply.
                .DiscardOutBuffer()
                .DiscardInBuffer()
                Call Sleep(1)
                .Write(b, 0, N)
            Catch ex As Exception
                SCsendTX = False
                Exit Function
            End Try
        End With
        ' RRcheck was cleared above and isn't set here, so this returns False unless something run
        ' during Sleep's message pumping changes it.
        SCsendTX = RRcheck
    End Function
    Function SCsend1(b() As Byte, N As Integer, DT As Long, TTN As Integer, RN As Integer, Checkss As String) As Boolean
        RRcheck = False
        With MainForm.SerialPort1
            SendTick = My.Computer.Clock.TickCount
            Try
                SentText = Array_string(b, 0, N - 1)
                .DiscardOutBuffer()
                .DiscardInBuffer()
                Call Sleep(1)
                .Write(b, 0, N)
                Call Sleep(DT)
                ElapsedPolls = 0
                Do
                    ElapsedPolls += 1
                    Call Sleep(1)
                    ReceivedCount = .BytesToRead
                Loop Until ElapsedPolls > TTN Or ReceivedCount >= RN
            Catch ex As Exception
                SCsend1 = False
                Exit Function
            End Try
            Try
                ' Every waiting byte is read, even past RN. No reply leaves RRcheck False. An
                ' empty Checkss accepts any reply; otherwise the whole reply must equal Checkss in
                ' the same space-separated hex text.
                If ReceivedCount > 0 Then
                    ReDim ReceivedBytes(ReceivedCount - 1)
                    .Read(ReceivedBytes, 0, ReceivedCount)
                    ReceivedText = Array_string(ReceivedBytes, 0, ReceivedCount - 1)
                    If Checkss = "" Then
                        RRcheck = True
                    ElseIf ReceivedText = Checkss Then
                        RRcheck = True
                    End If
                End If
            Catch ex As Exception
                SCsend1 = False
                Exit Function
            End Try
        End With
        Runcode = RRcheck
        RunNG = Not Runcode
        SCsend1 = Runcode
    End Function
    ''' <summary>
    ''' Joins bytes p1 to p2 inclusive, one space apart, so p2 below p1 gives "". An out-of-range
    ''' index returns the text built so far.
    ''' </summary>
    Function Array_string(A() As Byte, p1 As Integer, p2 As Integer) As String
        Dim s As String = ""
        Try
            For N = p1 To p2
                s += " " + FormatHexByte(A(N))
            Next N
        Catch ex As Exception
        End Try
        Return Trim(s)
    End Function

End Module
