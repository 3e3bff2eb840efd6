''' <summary>
''' Shared helpers: a delay that keeps handling messages, conversions between number bases, key and
''' frequency checks, and routines that reset or fill the WD byte table. ClearGridCells and
''' WriteCtcssToTable both map grid row RI to WD row 2 × (RI + 1) + 1, so they must change together.
''' </summary>
Module Z_sub
    Sub Sleep(ByVal Interval As Integer)
        If Interval < 1 Then
            Exit Sub
        End If
        Dim t1 As DateTime = DateTime.Now()
        ' DateTime ticks are 100 ns, so Interval × 10000 ticks equals Interval milliseconds. The
        ' Integer product limits Interval to 214748. Event handlers can run during the wait.
        Dim intv As Long = Interval * 10000
        Do While DateTime.Now.Ticks - t1.Ticks < intv
            System.Windows.Forms.Application.DoEvents()
        Loop
    End Sub
    Function PadToWidth(S As String, K As Integer) As String
        If S.Length < K Then S = S & Space(K - S.Length)
        Return S
    End Function

    Function EightToTen(A As String)
        Dim B As Short = 0
        For K = 1 To Len(A)
            ' Each digit is weighted by a power of 8 from the right, so "17" gives 8 + 7 = 15. The
            ' sum is held in a Short.
            B += Val(Mid(A, K, 1)) * (8 ^ (Len(A) - K))
        Next
        Return B
    End Function

    Function TenToEight(A As Integer)
        Dim B As Short = A
        ' Splits the value into three octal digits, so 15 gives "017". Only 0 to 511 give digits
        ' below 8.
        Dim S1 As Short = B \ 64
        B = B Mod 64
        Dim S2 As Short = B \ 8
        Dim S3 As Short = B Mod 8
        Dim C As String
        C = Replace(Str(S1) & Str(S2) & Str(S3), " ", "")
        Return C
    End Function
    Function DEC_to_HEX(Dec As Long) As String
        Dim Hex As String
        Dim cc As String
        Hex = ""
        ' Zero or negative input gives "". For 255 the remainders are 15 and 15, giving "FF".
        Do While Dec > 0
            cc = CStr(Dec Mod 16)
            Select Case cc
                Case "10"
                    cc = "A"
                Case "11"
                    cc = "B"
                Case "12"
                    cc = "C"
                Case "13"
                    cc = "D"
                Case "14"
                    cc = "E"
                Case "15"
                    cc = "F"
            End Select
            Hex = cc & Hex
            Dec = Dec \ 16
        Loop
        DEC_to_HEX = Hex
    End Function
    Function NUMtoHEX(v As Integer) As String
        If v < 16 Then
            Return "0" & Hex(v)
        Else
            Return Hex(v)
        End If
    End Function
    Function KeyPressMHz(e As Char, S As String) As Char

        Select Case e
            Case "0"c To "9"c
            Case "."
                ' Only one decimal point is allowed. Digits, Backspace and Enter pass through, and
                ' any other key gives vbNullChar.
                If InStr(S, ".") > 0 Then
                    Return vbNullChar
                End If
            Case Chr(vbKeyBack), Chr(vbKeyReturn)
            Case Else
                Return vbNullChar
        End Select

        Return e
    End Function

    Function FreqSStoCheck(s As String, ByRef Freq As Double) As Boolean
        ' Empty or unparsable text counts as 0. Freq is set either way, and the result is True
        ' only between the two limits, inclusive.
        If s = "" Then s = "0"
        Try
            Freq = CDbl(s)
        Catch ex As Exception
            Freq = 0.0
        End Try
        FreqSStoCheck = False
        Select Case Freq
            Case Is > DefaultRxFreqMax
            Case Is < DefaultRxFreqMin
            Case Else
                Return True
        End Select
    End Function

    Function FreqRangeCheck(ByRef Freq As Double) As Boolean
        ' A value beyond a limit is clamped to that limit and the function returns False.
        Select Case Freq
            Case Is > DefaultRxFreqMax
                Freq = DefaultRxFreqMax
            Case Is < DefaultRxFreqMin
                Freq = DefaultRxFreqMin
            Case Else
                Return True
        End Select
        Return False
    End Function
    Sub ClearGridCells()
        Dim r As Integer
        With AFCH
            For N0 = 0 To CHnum - 1
                .DGV.Item(1, N0).Value = ""
                ' Grid row 0 maps to WD rows 3 and 4, and row 1 to rows 5 and 6. Bytes 4 to CLn of
                ' both rows are set to 255.
                r = N0 + 1
                r *= 2
                r += 1
                For N1 As Integer = 2 To .DGV.Columns.Count - 1
                    .DGV.Item(N1, N0).Value = ""
                    .DGV.Item(N1, N0).ReadOnly = True
                    .DGV.Rows.Item(N0).Cells(N1).Style.BackColor = AFCH_DataEmpty_backcolor
                Next N1
                For K2 = 4 To CLn
                    WD(K2, r) = 255
                    WD(K2, r + 1) = 255

                Next K2
            Next
        End With
    End Sub

    Sub WriteCtcssToTable(J As Integer, RI As Integer, K As Integer)
        Dim r As Integer = RI + 1
        r *= 2
        r += 1
        WD(J, r) = CTCD0(K)
        WD(J + 1, r) = CTCD1(K)
    End Sub
End Module
