''' <summary>
''' Tests opening and saving .dat files, New, refusing a file with the wrong first line, the exit
''' question and the message box layout. TableText and WDText turn the grid and WD into strings, so
''' states before and after a round trip can be compared. ChangedFile writes a copy of DataLoad.dat
''' to the temp folder that differs in one known line. That gives New and reopening a value they
''' must visibly replace or restore.
''' </summary>
Module FileTests
    Private Function TempDat(Name As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Name)
    End Function

    Private Function TableText() As String
        Dim S As New Text.StringBuilder
        ' All 16 rows and columns 0 to 9 are joined with "|" after each cell, so an empty cell
        ' still changes the text.
        For R As Integer = 0 To CHnum - 1
            For C As Integer = 0 To 9
                S.Append(CStr(AFCH.DGV(C, R).Value)).Append("|")
            Next
            S.AppendLine()
        Next
        Return S.ToString()
    End Function

    ' WD's rows as the program writes them to a .dat file.
    Private Function WDText() As String
        ' DAT is the same buffer that DAT_Load fills, so only the first WriteBuffn lines that
        ' SaveDatachang just wrote are taken.
        SaveDatachang(WD, 0, WriteBuffn - 1)
        Return String.Join("|", DAT.Take(WriteBuffn))
    End Function

    ' A DataLoad.dat copy with channel 3's RX frequency changed to 450.12500.
    Private Function ChangedFile() As String
        Dim Lines() As String = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "DataLoad.dat"))
        Lines(1 + 3 * 2) = "57 00 30 08 00 25 01 45 00 25 01 45 "
        Dim P As String = TempDat("changed.dat")
        IO.File.WriteAllLines(P, Lines)
        Return P
    End Function

    Public Sub NewReloadsDataLoad()
        File_Open1(ChangedFile())
        ' Grid row 2 is channel 3.
        Same("450.125", AFCH.DGV(1, 2).Value, "opened channel 3")
        MainForm.NewToolStripMenuItem.PerformClick()
        ' New loads DataLoad.dat again, so the unchanged value reappears.
        Same("446.03125", AFCH.DGV(1, 2).Value, "channel 3 after New")
    End Sub

    Public Sub SavedFileOpensToSameTableAndWD()
        Check(File_Open1(ChangedFile()), "open")
        Dim Table As String = TableText(), Data As String = WDText()
        Dim P As String = TempDat("saved.dat")
        Check(File_Save(P), "save")
        Dim Lines() As String = IO.File.ReadAllLines(P)
        ' A saved file is the header line plus one line per WD row.
        Same(1 + WriteBuffn, Lines.Length, "lines in the saved file")
        Same(DatFirstName, Lines(0), "first line")
        Same("57 00 30 08 00 25 01 45 00 25 01 45 ", Lines(7), "channel 3's line")
        ' New runs first, so the reopen must restore both the grid and WD rather than leave them
        ' as they were.
        MainForm.NewToolStripMenuItem.PerformClick()
        Check(File_Open1(P), "reopen")
        Same(Table, TableText(), "table")
        Same(Data, WDText(), "WD")
    End Sub

    Public Sub FileWithAnotherFirstLineIsRefused()
        MainForm.NewToolStripMenuItem.PerformClick()
        Dim Table As String = TableText()
        Dim Lines() As String = IO.File.ReadAllLines(ChangedFile())
        ' Only the first line differs, so the refusal must come from that line.
        Lines(0) = "[OTHER]"
        IO.File.WriteAllLines(TempDat("other.dat"), Lines)
        AnswerMsgBox()
        Check(Not File_Open1(TempDat("other.dat")), "File_Open1 reports the refusal")
        Same(LangStr(1219), Shown, "message")
        ' A refused file leaves the table that New loaded untouched.
        Same(Table, TableText(), "table")
    End Sub

    Public Sub ExitAnsweredNoKeepsWindowAndSavesSettings()
        Dim Ini As String = IO.Path.Combine(Application.StartupPath, "Setting.ini")
        Dim Before() As String = IO.File.ReadAllLines(Ini)
        ' Overwriting the ini with one line means the final comparison with Before holds only if
        ' the program writes its settings back while the window stays open.
        IO.File.WriteAllText(Ini, "Language = English" & vbCrLf)
        AnswerMsg(Function() AFMsg.NoButton)
        MainForm.Close()
        Same(LangStr(1435), Shown, "question")
        Check(MainForm.Visible, "the window stays open")
        Same(String.Join("/", Before), String.Join("/", IO.File.ReadAllLines(Ini)), "Setting.ini")
    End Sub

    ' Each kind shows its own buttons inside the size asked for, and MsgKey is the button's code.
    Public Sub MessageBoxKindsShowTheirButtons()
        ' Each tuple holds the kind, width, height, expected visible buttons in order, the button
        ' to press and the MsgKey it must leave; for kind 21 at 600 wide, the buttons start at
        ' (600 - 200 + 12) \ 2 = 206.
        Dim Cases = {Tuple.Create(1, 300, 160, "BNyes NoButton", "NoButton", 2),
                     Tuple.Create(2, 350, 160, "Button1", "Button1", 1),
                     Tuple.Create(21, 600, 160, "RetryButton BNcancel4", "RetryButton", 5)}
        For Each K In Cases
            Dim Seen As String = ""
            WhenShown(Function() AFMsg, Sub(F)
                                            For Each B As Control In F.Controls
                                                If TypeOf B Is Button AndAlso B.Visible Then
                                                    Seen &= " " & B.Name
                                                    Check(F.ClientRectangle.Contains(B.Bounds), B.Name & " inside kind " & K.Item1)
                                                End If
                                            Next
                                            Same(K.Item2 & "x" & K.Item3, F.ClientSize.Width & "x" & F.ClientSize.Height, "size")
                                            CType(F.Controls(K.Item5), Button).PerformClick()
                                        End Sub)
            FormMsgBox("T", K.Item1, "text", K.Item2, K.Item3)
            ' The seen names are sorted by their position in the expected text, so the order of
            ' F.Controls does not matter.
            Same(K.Item4, String.Join(" ", Seen.Trim().Split(" "c).OrderBy(Function(N) K.Item4.IndexOf(N))), "buttons of kind " & K.Item1)
            Same(K.Item6, MsgKey, "MsgKey of kind " & K.Item1)
        Next
    End Sub
End Module
