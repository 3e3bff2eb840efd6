' Runs the startup sequence in a fixed order. It builds the dated RunMess file name and clears the
' DAT and WriteBuf buffers. It then calls the language, UART, command, settings, CTCSS, control,
' data-load and display routines, and finally clears Forminit.
Option Strict On
Option Explicit On

Imports System.IO

Module B_FormLoad

    Sub FormLoad()
        Dim DT As DateTime
        Dim TDT1$
        DT = Now
        ' Month and day are padded to two digits, so the name is year, month and day in yyyyMMdd
        ' form followed by ".txt".
        TDT1 = CStr(DT.Year) & Format(DT.Month, "00") & Format(DT.Day, "00")
        TDT1 = TDT1 & ".txt"
        RunMessFilename = "\RunMess" & TDT1

        MainForm.Text = ProgName

        If Debug = True Then AFdebug.Show()
        MainForm.Timer1.Enabled = True
        Dim Z%, i%
        For Z = 0 To 2000
            DAT(Z) = ""
        Next
        For Z = 0 To 500
            For i = 0 To CLn - 1
                WriteBuf(Z, i) = 0
            Next i
        Next Z

        DATpath = Application.StartupPath + "\LRT.log"

        ' When DAT_Load returns True, LRT.log is overwritten with the single line "Path = ".
        If DAT_Load(DATpath, DAT, DATn, True, False) = True Then
            Dim SW As New System.IO.StreamWriter(DATpath)
            SW.WriteLine("Path = ")
            SW.Flush()
            SW.Close()
        End If

        Language_set1()        '//現用語言
        UART_Init()
        CommandLoad()         '//從DAT讀取命令

        SelectIni()    '//讀取Setting.ini
        CTCSS_INIT()
        OBJ_init()
        LangChanged()
        FormDataLoad()

        ReadToLoad()

        Forminit = False

    End Sub

End Module
