Module RadioTests
    ' socat's pty pair (the program opens ./COM3, the stand-in ./radio) and the radio stand-in.
    Private Radio As New List(Of Process)
    Private Said As New Concurrent.ConcurrentQueue(Of String)    'what the stand-in printed

    Private Sub StartCable()
        ' The raw and echo=0 options pass bytes through unchanged and send nothing back. The links
        ' appear in the current directory.
        Radio.Add(Process.Start("socat", "pty,link=COM3,raw,echo=0 pty,link=radio,raw,echo=0"))
        WaitFor(Function() IO.File.Exists("radio"), "the pty pair")
    End Sub

    Private Sub StartRadio(Image As String)
        StartCable()
        ' A fresh queue keeps lines printed by an earlier run from satisfying this run's waits.
        Said = New Concurrent.ConcurrentQueue(Of String)
        ' Redirecting output requires UseShellExecute to be False.
        Dim P As New Process With {.StartInfo = New ProcessStartInfo("mono", "RadioStandIn.exe radio " & Image) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        ' Null Data arrives when the output closes and is skipped.
        AddHandler P.OutputDataReceived, Sub(S, E) If E.Data IsNot Nothing Then Said.Enqueue(E.Data)
        P.Start()
        P.BeginOutputReadLine()
        Radio.Add(P)
        WaitFor(Function() Said.Any(Function(L) L.StartsWith("radio on")), "the radio stand-in")
    End Sub

    Private Sub WaitFor(Done As Func(Of Boolean), What As String)
        Dim T As Date = Now
        Do Until Done()
            ' Check fails the test once 20 seconds have passed; otherwise the loop polls every 50
            ' ms.
            Check((Now - T).TotalSeconds < 20, What & " in time")
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    Private Sub StopRadio()
        Radio.Reverse()    ' the stand-in first, then its pty pair
        For Each P In Radio
            If Not P.HasExited Then P.Kill()
            P.WaitForExit()
        Next
        Radio.Clear()
        ' The links are removed so that the next StartCable waits for a new pty and not a stale
        ' link.
        IO.File.Delete("COM3")
        IO.File.Delete("radio")
    End Sub

    ' A DataLoad.dat copy with channel 5 at 433.350 MHz and squelch level 7.
    Private Function RadioImage() As String
        Dim Lines() As String = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "DataLoad.dat"))
        Lines(1 + 5 * 2) = "57 00 50 08 00 50 33 43 00 50 33 43 "
        ' Byte 5 of WD row 42 is what ComboBox1 in AFfunction reads and writes, here squelch level
        ' 7.
        Lines(1 + 42) = "57 03 C0 08 00 07 00 00 FF FF FF FF "
        Dim P As String = IO.Path.Combine(IO.Path.GetTempPath(), "radio.dat")
        IO.File.WriteAllLines(P, Lines)
        ' Deleting the old output ensures the file read after a write comes from this run.
        IO.File.Delete(IO.Path.ChangeExtension(P, ".written.dat"))
        Return P
    End Function

    ' Presses OK in the read or write dialog; Answer then answers the boxes it shows.
    Private Sub RunDialog(Job As Action, Answer As Action)
        WhenShown(Function() ReadWriteForm, Sub(F)
                                                Answer()
                                                ' Answer runs before OK so that the boxes shown
                                                ' during the job already have their replies armed.
                                                ReadWriteForm.BNok.PerformClick()
                                            End Sub)
        Job()
    End Sub

    Public Sub ReadFromRadioShowsItsChannelsAndSettings()
        MainForm.NewToolStripMenuItem.PerformClick()
        StartRadio(RadioImage())
        Try
            RunDialog(AddressOf ReadWT, Sub() AnswerMsg(Function() AFMsg.Button1))
        Finally
            StopRadio()
        End Try
        Same(LangStr(1418), Shown, "message")
        Same("433.35", AFCH.DGV(1, 4).Value, "RX of channel 5")
        Same(7, AFfunction.ComboBox1.SelectedIndex, "squelch level")
        Check(Not ReadWriteForm.Visible, "the dialog closes")
    End Sub

    Public Sub WriteToRadioStoresWD()
        MainForm.NewToolStripMenuItem.PerformClick()
        Dim Image As String = RadioImage()
        StartRadio(Image)
        Try
            RunDialog(AddressOf WriteWT, Sub() AnswerMsg(Function() AFMsg.Button1))
            WaitFor(Function() Said.Any(Function(L) L.StartsWith("wrote")), "the written image")
        Finally
            StopRadio()
        End Try
        Same(LangStr(1420), Shown, "message")
        Dim Written() As String = IO.File.ReadAllLines(IO.Path.ChangeExtension(Image, ".written.dat"))
        SaveDatachang(WD, 0, WriteBuffn - 1)
        For R As Integer = 0 To WriteBuffn - 1
            Same(DAT(R), Written(R + 1), "block " & R)
        Next
        ' Writing does not load the radio's memory back, so channel 5 keeps the value New gave it
        ' rather than 433.35.
        Same("446.05625", AFCH.DGV(1, 4).Value, "the table keeps channel 5")
    End Sub

    ' Nothing on the port: message 1419, Retry tries again, Cancel closes the dialog.
    Public Sub ReadWithNothingOnThePortFails()
        Dim Times As Integer
        Dim Pick As Func(Of Button) = Nothing
        ' Pick refers to itself, so it is declared first. The first box re-arms AnswerMsg for the
        ' retry and presses Retry; the second presses Cancel.
        Pick = Function()
                   Times += 1
                   If Times = 1 Then AnswerMsg(Pick) : Return AFMsg.RetryButton
                   Return AFMsg.BNcancel4
               End Function
        ' No cable is started, so the program finds nothing on COM3.
        RunDialog(AddressOf ReadWT, Sub() AnswerMsg(Pick))
        Same(LangStr(1419), Shown, "message")
        Same(2, Times, "boxes shown")
        Check(Not ReadWriteForm.Visible, "Cancel closes the dialog")
    End Sub

    ' The cable on the port but no radio answering: message 1421, Cancel closes the dialog, and
    ' the table is not reloaded (that would set Wide back to Narrow).
    Public Sub WriteWithNoRadioAnsweringFails()
        MainForm.NewToolStripMenuItem.PerformClick()
        ' Items(0) is Wide; if the failed write reloaded the table, this cell would change back.
        AFCH.DGV(6, 1).Value = AFCH.Column6.Items(0)
        StartCable()
        Try
            RunDialog(AddressOf WriteWT, Sub() AnswerMsg(Function() AFMsg.BNcancel4))
        Finally
            StopRadio()
        End Try
        Same(LangStr(1421), Shown, "message")
        Check(Not ReadWriteForm.Visible, "Cancel closes the dialog")
        Same(AFCH.Column6.Items(0), AFCH.DGV(6, 1).Value, "the table as it was")
    End Sub
End Module
