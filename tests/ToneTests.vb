Module ToneTests
    ' Every entry's stored bytes read back, through WdToCtcss, as the entry's own text, and CTCVV
    ' maps them back to the entry: OFF, the CTCSS tones in BCD, the DCS codes in octal.
    Public Sub ToneTablesAgreeWithWdToCtcss()
        Same(259, ToneN, "entries")
        Same("D754I", CTCIndex(258), "last entry")
        For i As Integer = 0 To 258
            Dim V As Integer = CTCD0(i) + CTCD1(i) * 256
            Same(CTCIndex(i), WdToCtcss(Hex(V).PadLeft(4, "0"c)), "entry " & i)
            Same(i, CTCVV(V), "index of entry " & i)
        Next
        Same("08 85", FormatHexByte(CTCD1(9)) & " " & FormatHexByte(CTCD0(9)), "88.5")
        Same("80 13", FormatHexByte(CTCD1(51)) & " " & FormatHexByte(CTCD0(51)), "D023N")
    End Sub

    ' Bytes that are no tone read as None; zero is unset and becomes OFF (FFFF).
    Public Sub UnknownAndZeroToneValues()
        WD(4, 3) = &H12 : WD(5, 3) = &H34
        Same("None", CtcssToString(4, 2), "unknown value")
        WD(4, 3) = 0 : WD(5, 3) = 0
        Same("OFF", CtcssToString(4, 2), "zero")
        Same(255, WD(4, 3), "zero is rewritten")
    End Sub
End Module
