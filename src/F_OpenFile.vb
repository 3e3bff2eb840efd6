' Lets the user open a .dat file and checks its first line against DatFirstName. It decodes each
' later line as hex byte pairs into the shared WD table, then calls ReadToLoad. WD_NouseToFF and
' WD_setvalue fill parts of WD rows with &HFF.
Option Explicit On

Module F_OpenFile
    ''' <summary>
    ''' The first index is the byte position within a line, and the second is the file line number
    ''' minus one.
    ''' </summary>
    Public WD(100, 1000) As Byte
    Public Sub File_Opena()
        With MainForm.OFD
            .FileName = ""
            If PathLoad <> "" Then
                .InitialDirectory = PathLoad
            Else
                ' Falls back to the root of drive C when PathLoad is empty.
                .InitialDirectory = "C:\"
            End If
            .Filter = "All File(*.*)|*.*|(*.dat)|*.dat"
            ' Index 2 preselects the *.dat filter.
            .FilterIndex = 2
            .Title = "Open"

            If .ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            File_Open1(.FileName)
        End With
    End Sub

    Function File_Open1(ByVal FileName As String) As Boolean
        Try
            If DAT_Load(FileName, DAT, DATn, False, DebugFilesave) Then
            End If
            ' A file whose first line differs is rejected before WD is touched.
            If DAT(0) <> DatFirstName Then
                ShowCenteredMsgBox(LangStr(1219), MsgBoxStyle.Critical)
                Return False
            End If
            Dim Z%, j%, S1$

            For Z = 1 To DATn - 1
                S1 = Replace(DAT(Z), " ", "")

                For j = 0 To CLn - 1
                    WD(j, Z - 1) = Val("&H" & Mid(S1, 2 * j + 1, 2))
                Next
            Next Z
            ReadToLoad()
            Runcode = True
        Catch ex As Exception
            ShowCenteredMsgBox(LangStr(1220), MsgBoxStyle.Critical)
            Runcode = False
            Exit Function
        End Try
        Return Runcode
    End Function

    Sub WD_NouseToFF()
        Dim CCH%, i%
        For i = 0 To CHMAX - 1
            ' Channels sit every second row from CH1p, so i = 3 checks row CH1p + 6.
            CCH = CH1p + i * 2
            ' A row whose bytes 4 to 7 are all &HFF ends up with every byte from 4 through CLn set
            ' to &HFF.
            If WD(4, CCH) = &HFF And WD(5, CCH) = &HFF And WD(6, CCH) = &HFF And WD(7, CCH) = &HFF Then
                WD_setvalue(CCH, 8, CLn, &HFF)
                WD_setvalue(CCH, 4, CLn, &HFF)
            End If
        Next i
    End Sub

    Sub WD_setvalue(ByVal L As Integer, ByVal P1 As Integer, ByVal P2 As Integer, ByVal V As Byte)
        Dim T1 As Integer
        ' Both bounds are inclusive, so P1 greater than P2 writes nothing.
        For T1 = P1 To P2
            WD(T1, L) = V
        Next T1
    End Sub

End Module
