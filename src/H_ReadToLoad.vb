''' <summary>
''' Fills the AFCH channel grid from WD and decodes stored tone values. ReadToLoad sets Forminit
''' while it works. For each channel it reads the receive and transmit frequencies as hex-digit
''' strings through RDtoFreq. A row whose receive string is all F or all 0 is blanked and locked.
''' For filled rows it writes the frequencies, the tone names from CtcssToString and CtcssValueAt,
''' and flag bits from one byte into the dropdown columns. ReadToLoad addresses grid rows by index,
''' and DGV_Clear builds those empty rows.
''' </summary>
Module H_ReadToLoad
    Public Function CtcssValueAt(ByVal K As Integer, ByVal P As Integer) As Integer
        Dim ctv As Integer
        ' Little-endian pair in row P+1, with the low byte at column K and the high byte at K+1;
        ' bytes 0x34 and 0x12 give 0x1234 = 4660.
        ctv = WD(K, P + 1) + WD(K + 1, P + 1) * 256
        ' Zero counts as unset: both bytes are rewritten to 255, and 65535 is used for the CTCVV
        ' lookup.
        If ctv = 0 Then
            WD(K, P + 1) = 255
            WD(K + 1, P + 1) = 255
            ctv = 65535
        End If
        Return CTCVV(ctv)
    End Function
    Public Function CtcssToString(ByVal K As Integer, ByVal P As Integer) As String
        Dim vv As Integer
        Dim ss As String
        Try
            vv = CtcssValueAt(K, P)

            ' Indexes below 0 or above 258 show "None", and any lookup exception also gives
            ' "None".
            Select Case vv
                Case Is < 0
                    Return "None"
                Case Is > 258
                    Return "None"
            End Select
            ss = CTCIndex(vv)
            Return ss
        Catch ex As Exception
            Return "None"
        End Try
    End Function

    Public Sub ReadToLoad()

        Dim mr As Integer
        Dim CHdatas As Integer
        Dim OF_T As String
        Dim OF_R As String
        Dim findex As Integer
        Dim FRx As Double
        Dim DATAstr As String
        Dim m As Byte

        Forminit = True
        With AFCH

            ' Channel A uses WD row A*2 for frequencies and row A*2+1 for tones and flags, shown
            ' in grid row A-1; channel 1 reads rows 2 and 3.
            For A As Object = 1 To CHnum
                mr = A - 1
                '==========BANK 0===================
                CHdatas = A * 2
                ' Columns 9 to 11 of the second row are forced to 255 on every load.
                WD(11, CHdatas + 1) = 255
                WD(10, CHdatas + 1) = 255
                WD(9, CHdatas + 1) = 255
                ' Receive digits come from columns 7 down to 4 and transmit digits from columns 11
                ' down to 8, highest column first.
                OF_R = RDtoFreq(CHdatas, 7, 4)
                OF_T = RDtoFreq(CHdatas, 11, 8)
                m = WD(8, CHdatas + 1)
                .DGV.Rows(mr).Cells(0).Style.BackColor = AFCH_ChannelNo_backcolor
                If OF_R <> "FFFFFFFF" And OF_R <> "00000000" And OF_R <> "FFFFFF" And OF_R <> "000000" Then

                Else
                    .DGV.Item(1, mr).Value = ""
                    For dl As Integer = 2 To 9 Step 1
                        .DGV.Item(dl, mr).Value = ""
                        .DGV.Item(dl, mr).ReadOnly = True
                        .DGV.Rows(mr).Cells(dl).Style.BackColor = AFCH_DataEmpty_backcolor
                    Next
                    GoTo NextChannel
                End If


                ' The digit string is parsed as a decimal number and divided by 100000, so
                ' "14652500" gives 146.525.
                FRx = CDbl(OF_R) / 100000
                If FreqRangeCheck(FRx) = False Then

                End If
                .DGV.Item(1, mr).Value = FRx

                For dl As Integer = 2 To 9 Step 1
                    .DGV.Item(dl, mr).ReadOnly = False
                    .DGV.Rows(mr).Cells(dl).Style.BackColor = Color.White
                Next
                ' An empty transmit frequency blanks only column 2, and the tones are still
                ' loaded.
                If OF_T <> "FFFFFFFF" And OF_T <> "00000000" And OF_T <> "FFFFFF" And OF_T <> "000000" Then
                Else
                    .DGV.Item(2, mr).Value = ""
                    GoTo Tones
                End If
                FRx = CDbl(OF_T) / 100000
                If FreqRangeCheck(FRx) = False Then

                End If
                DATAstr = Format(FRx, "000.00000")
                .DGV.Item(2, mr).Value = DATAstr
Tones:
                If .DGV.Item(1, mr).Value = Nothing Then
                    GoTo NextChannel

                End If

                Try

                    DATAstr = CtcssToString(4, CHdatas)
                    .DGV.Item(3, mr).Value = DATAstr

                    DATAstr = CtcssToString(6, CHdatas)
                    .DGV.Item(4, mr).Value = DATAstr
                Catch ex As Exception
                End Try

                'High
                findex = m And 8
                ' Byte m holds flags: bit 3 picks column 5, bit 4 column 7, bit 1 column 8 and bit
                ' 0 column 9; m = 0x19 gives indices 1, 1, 0, 1.
                findex = findex \ 8
                DATAstr = .Column5.Items(findex)
                .DGV.Item(5, mr).Value = DATAstr
                'Narrow
                .DGV.Item(6, mr).Value = .Column6.Items(1)
                'Power
                .DGV.Item(7, mr).Value = .Column7.Items((m And 16) \ 16)
                findex = m And 2
                findex = findex \ 2
                DATAstr = .Column8.Items(findex)
                .DGV.Item(8, mr).Value = DATAstr
                findex = m And 1
                DATAstr = .Column9.Items(findex)
                .DGV.Item(9, mr).Value = DATAstr

NextChannel:


            Next

        End With
        Forminit = False
    End Sub

    Public Function WdToString(ByVal L As Integer, ByVal P1 As Integer, ByVal P2 As Integer) As String
        Dim HEX As String = ""
        ' Walks from P1 down to P2, so P1 below P2 returns an empty string.
        For Y As Integer = P1 To P2 Step -1
            HEX = HEX & NUMtoHEX(WD(Y, L))
        Next
        Return HEX
    End Function
    Public Function RDtoFreq(ByVal L As Integer, ByVal P1 As Integer, ByVal P2 As Integer) As String
        Dim HEX As String = ""
        For Y As Integer = P1 To P2 Step -1
            HEX = HEX & NUMtoHEX(WD(Y, L))
        Next
        Return HEX
    End Function

    Public Sub DGV_Clear()
        With AFCH
            Forminit = True
            ' Adds one locked, blank row per channel, numbered a+1 in column 0; column 1 is not
            ' touched here.
            For a As Object = 0 To CHnum - 1 Step 1
                .DGV.Rows.Add(1)
                .DGV.Rows(a).Height = 21
                .DGV.Item(0, a).Value = a + 1
                For b As Integer = 2 To .DGV.Columns.Count - 1 Step 1
                    .DGV.Item(b, a).Value = ""
                    .DGV.Item(b, a).ReadOnly = True
                    .DGV.Rows(a).Cells(b).Style.BackColor = AFCH_DataEmpty_backcolor
                Next
            Next
            Forminit = False
        End With
    End Sub
    Public Function WdToCtcss(ByVal S As String) As String

        ' Leading F gives "OFF". Leading 8 or C gives "D", then TenToEight of the next three hex
        ' digits, then "N" or "I", with spaces removed. Anything else is the decimal value divided
        ' by 10, so "0885" gives "88.5".
        Select Case Left(S, 1)
            Case "F"
                S = "OFF"
            Case "8"
                S = Replace("D" & TenToEight(Val("&H" & Mid(S, 2, 3))) & "N", " ", "")
            Case "C"
                S = Replace("D" & TenToEight(Val("&H" & Mid(S, 2, 3))) & "I", " ", "")
            Case "0"
                S = Format(Val(S) / 10, "0.0")
            Case Else
                S = Format(Val(S) / 10, "0.0")
        End Select
        Return S
    End Function
End Module
