Module StartTests
    ' Build and start: after FormLoad the table holds DataLoad.dat's channels, captioned in
    ' Setting.ini's language (English); a missing LRT.log is made.
    Public Sub StartShowsDataLoadChannelsInEnglish()
        Dim Lines() As String = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "DataLoad.dat"))
        For Ch As Integer = 1 To CHnum
            Same(DatFrequency(Lines(1 + Ch * 2), 4), AFCH.DGV(1, Ch - 1).Value, "RX of channel " & Ch)
            Same(Ch, AFCH.DGV(0, Ch - 1).Value, "number of channel " & Ch)
        Next
        Same(TextOf("English.dat", 1009), AFCH.DGV.Columns(1).HeaderText, "RX header")
        Same(TextOf("English.dat", 1101), MainForm.FileMenu.Text, "File menu")
        Same("OFF", AFCH.DGV(3, 0).Value, "decode tone of channel 1")
        Same("Path = ", IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "LRT.log"))(0), "LRT.log made at start")
    End Sub
End Module
