''' <summary>
''' Timestamps status messages, shows them on AFdebug and can append each line to a log file. SDTime
''' returns a tick-count mark, which a later AppendStatusLine call turns into an
''' elapsed-milliseconds column.
''' </summary>
Module Z_disp
    Public Snow As Date
    Function SDTime(ByRef T As Long) As String
        Dim r As String
        Dim tNow As Date = Date.Now
        T = My.Computer.Clock.TickCount
        r = Format(tNow, "hh:mm:ss ")
        Return r
    End Function


    Sub AppendStatusLine(B As Boolean, st As String, TT As Long, Savecode As Boolean)
        Snow = Date.Now
        Dim dst As String = ""
        dst = Format(Snow, "hh:mm:ss") + "." + Format(Snow.Millisecond, "000 ")
        ' TT = 0 means there is no start mark, and six spaces keep the text aligned with the
        ' elapsed field. A mark 250 ms earlier gives "00250 ".
        If TT = 0 Then
            dst = dst + "      "
        Else
            dst += Format(My.Computer.Clock.TickCount - TT, "00000 ")
        End If
        dst += st
        With AFdebug
            If B Then
                .Status.ForeColor = Color.Blue
            Else
                .Status.ForeColor = Color.Red
            End If
            .Status.Text = st
            .RunInformationLB.Items.Add(dst)
            .RunInformationLB.SelectedIndex = .RunInformationLB.Items.Count - 1
        End With
        If Savecode Then
            WriteDAT1(NowPath + RunMessFilename, dst)
        End If
        Application.DoEvents()
    End Sub
    Sub WriteDAT1(ByVal Fpath As String, ByVal s As String)
        Try
            ' A failure to open or write the file is ignored, so logging never stops the caller.
            Dim sw As New IO.StreamWriter(Fpath, True)   ''True=append
            sw.Flush()
            sw.WriteLine(s)
            sw.Close()
        Catch
        End Try
    End Sub

End Module
