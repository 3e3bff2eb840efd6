' Loads DataLoad.dat through DAT_Load and echoes each line to the status log. Lines from index 1
' on are parsed as hex byte pairs into WD.
Option Strict On
Option Explicit On

Module C2_FormDataLoad


    Function FormDataLoad() As Boolean
        DATpath = Application.StartupPath + "\DataLoad.dat"

        If DAT_Load(DATpath, DAT, DATn, False, DebugFilesave) Then
        End If
        Dim Z%, i%, S2$, S3$
        For Z = 0 To DATn - 1
            AppendStatusLine(True, PadToWidth(CStr(Z), 4) & PadToWidth(CStr(4 + Z), 4) & DAT(Z), 0, False)
        Next
        Runcode = True
        For Z = 1 To DATn - 1
            S2 = Replace(DAT(Z), " ", "")

            For i = 0 To CLn
                S3 = Mid(S2, 2 * i + 1, 2)
                Try
                    WD(i, Z - 1) = CByte(Val("&H" + S3))
                Catch ex As Exception
                    ' A pair that cannot be converted stores &HFF and makes the function return
                    ' False.
                    WD(i, Z - 1) = &HFF
                    Runcode = False
                End Try
            Next i
        Next Z
        Return Runcode
    End Function

End Module
