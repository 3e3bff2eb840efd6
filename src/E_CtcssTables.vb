''' <summary>
''' QT/DQT tables. Index 0 is OFF, 1 to 50 the CTCSS tones, 51 to 154 the DCS codes normal (N) and
''' 155 to 258 the same codes inverted (I). A tone is stored low byte first as CTCD0, CTCD1:
''' CTCSS tenths of Hz in BCD (88.5 = 0885h), DCS 8000h (N) or C000h (I) plus the octal code
''' (D023N = 8013h), OFF = FFFFh.
''' </summary>
Module CtcssTables
    Public CTCIndex(258) As String    '顯示文字
    Public CTCD0(258) As Byte         '低位元組
    Public CTCD1(258) As Byte         '高位元組
    Public CTCVV(65535) As Integer    '16 位元值 → 索引, 無對應為 -1

    Private ReadOnly CtcssTones() As Double = {67.0, 69.3, 71.9, 74.4, 77.0, 79.7, 82.5, 85.4, 88.5, 91.5,
        94.8, 97.4, 100.0, 103.5, 107.2, 110.9, 114.8, 118.8, 123.0, 127.3, 131.8, 136.5, 141.3, 146.2,
        151.4, 156.7, 159.8, 162.2, 165.5, 167.9, 171.3, 173.8, 177.3, 179.9, 183.5, 186.2, 189.9, 192.8,
        196.6, 199.5, 203.5, 206.5, 210.7, 218.1, 225.7, 229.1, 233.6, 241.8, 250.3, 254.1}
    Private ReadOnly DcsCodes() As String = {"023", "025", "026", "031", "032", "036", "043", "047", "051",
        "053", "054", "065", "071", "072", "073", "074", "114", "115", "116", "122", "125", "131", "132",
        "134", "143", "145", "152", "155", "156", "162", "165", "172", "174", "205", "212", "223", "225",
        "226", "243", "244", "245", "246", "251", "252", "255", "261", "263", "265", "266", "271", "274",
        "306", "311", "315", "325", "331", "332", "343", "346", "351", "356", "364", "365", "371", "411",
        "412", "413", "423", "431", "432", "445", "446", "452", "454", "455", "462", "464", "465", "466",
        "503", "506", "516", "523", "526", "532", "546", "565", "606", "612", "624", "627", "631", "632",
        "654", "662", "664", "703", "712", "723", "731", "732", "734", "743", "754"}

    ''' <summary>
    ''' Builds every table and fills the tone lists of the channel table and the edit dialog.
    ''' </summary>
    Sub CTCSS_INIT()
        CTCSS_Init0()
        DCS_init(CTCIndex, 43, "")
        CTCSS_str_D0D1(ToneN)
        CTCVVtoindex()
        For Each CB As Object In New Object() {AFCH.CTCDCS, AFCH.Column4, AFCHedit.CBdecode, AFCHedit.CBencode}
            CB.Items.Clear()
            CB.Items.AddRange(CTCIndex)
        Next
    End Sub

    ''' <summary>
    ''' Clears the table and writes OFF and the CTCSS tones at 0 to 50.
    ''' </summary>
    Sub CTCSS_Init0()
        For i As Integer = 0 To 258
            CTCIndex(i) = ""
        Next
        CTCIndex(0) = "OFF"
        For i As Integer = 0 To CtcssTones.Length - 1
            CTCIndex(i + 1) = Format(CtcssTones(i), "0.0")
        Next
    End Sub

    ''' <summary>
    ''' Appends the DCS codes to T, normal then inverted, as "D", code, Sep, "N" or "I". They start
    ''' at the first empty entry from index K on, so any K up to the end of the CTCSS tones gives
    ''' the same table.
    ''' </summary>
    Sub DCS_init(ByVal T() As String, ByVal K As Integer, ByVal Sep As String)
        Do While T(K) <> ""
            K += 1
        Loop
        For Each Suffix As String In New String() {"N", "I"}
            For Each Code As String In DcsCodes
                T(K) = "D" & Code & Sep & Suffix
                K += 1
            Next
        Next
    End Sub

    ''' <summary>
    ''' Turns the texts of entries 0 to N - 1 into their two stored bytes.
    ''' </summary>
    Sub CTCSS_str_D0D1(ByVal N As Integer)
        Dim V As Integer
        For i As Integer = 0 To N - 1
            Dim S As String = Replace(CTCIndex(i), " ", "")
            If S = "OFF" Then
                V = &HFFFF
            ElseIf Left(S, 1) = "D" Then
                V = EightToTen(Mid(S, 2, 3)) + If(Right(S, 1) = "I", &HC000, &H8000)
            Else
                V = CInt(Val("&H" & Format(CInt(Val(S) * 10), "0000")))
            End If
            CTCD0(i) = V And 255
            CTCD1(i) = V \ 256
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds CTCVV from CTCD0 and CTCD1.
    ''' </summary>
    Sub CTCVVtoindex()
        For v As Integer = 0 To 65535
            CTCVV(v) = -1
        Next
        For i As Integer = 0 To ToneN - 1
            CTCVV(CTCD0(i) + CTCD1(i) * 256) = i
        Next
    End Sub
End Module
