Module ChannelTests
    ' The lines that File_Save writes for channel Ch: its frequency row and its tone and flag row.
    Private Function SavedRows(Ch As Integer) As String()
        Dim P As String = IO.Path.Combine(IO.Path.GetTempPath(), "channel.dat")
        Check(File_Save(P), "save")
        Dim Lines() As String = IO.File.ReadAllLines(P)
        Return {Lines(1 + Ch * 2), Lines(2 + Ch * 2)}
    End Function

    ' Opens the channel edit dialog on grid row Row from the toolbar, runs Act in it, closes it.
    Private Sub InDialog(Row As Integer, Act As Action)
        MainForm.ToolBarToolStripMenuItem.PerformClick()
        MainForm.ToolBarToolStripMenuItem.PerformClick()
        Check(MainForm.CHeditStripButton2.Visible, "View > Toolbar shows the CHedit button")
        AFCH.DGV.CurrentCell = AFCH.DGV(1, Row)
        WhenShown(Function() AFCHedit, Sub(F)
                                           Act()
                                           AFCHedit.BNcancel.PerformClick()
                                       End Sub)
        MainForm.CHeditStripButton2.PerformClick()
    End Sub

    ' Calls Target's non-public method Name, as the event or key that runs it would.
    Private Sub CallInside(Target As Object, Name As String, ParamArray Args() As Object)
        Target.GetType().GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, Args)
    End Sub

    Private Sub EnterIn(Box As TextBox, Text As String)
        Box.Text = Text
        CallInside(AFCHedit, Box.Name & "_KeyPress", Box, New KeyPressEventArgs(Chr(13)))
    End Sub

    Public Sub TableChangeReachesSavedFile()
        MainForm.NewToolStripMenuItem.PerformClick()
        AFCH.DGV(1, 1).Value = "450.5"
        AFCH.DGV(2, 1).Value = "455.0125"
        AFCH.DGV(3, 1).Value = "D023N"
        AFCH.DGV(4, 1).Value = "88.5"
        AFCH.DGV(5, 1).Value = AFCH.Column5.Items(0)
        AFCH.DGV(7, 1).Value = AFCH.Column7.Items(1)
        Dim Rows() As String = SavedRows(2)
        Same("57 00 20 08 00 00 05 45 50 12 50 45 ", Rows(0), "frequencies")
        ' 0B: power bit 3 cleared, scan bit 4 set, the others kept.
        Same("57 00 28 08 13 80 85 08 13 FF FF FF ", Rows(1), "tones and flags")
        ReadToLoad()
        Same("450.5", AFCH.DGV(1, 1).Value, "RX read back")
        Same("D023N", AFCH.DGV(3, 1).Value, "decode tone read back")
        ' Ctrl+X in a cell being edited is no menu shortcut: it does not ask to exit.
        Shown = ""
        Dim Answer As Timer = AnswerMsg(Function() AFMsg.NoButton)
        AFCH.DGV.CurrentCell = AFCH.DGV(1, 2)
        AFCH.DGV.BeginEdit(True)
        Dim Box As Control = AFCH.DGV.EditingControl
        CallInside(Box, "ProcessCmdKey", Message.Create(Box.Handle, &H100, New IntPtr(Keys.X), IntPtr.Zero), Keys.Control Or Keys.X)
        Answer.Stop()
        AFCH.DGV.CancelEdit()
        Same("", Shown, "no exit question")
    End Sub

    Public Sub DialogChangeReachesSavedFileAndReadsBack()
        MainForm.NewToolStripMenuItem.PerformClick()
        Dim Decode As Integer = Array.IndexOf(CTCIndex, "D754I")
        InDialog(1, Sub()
                        Same(2, AFCHedit.UPCHno.Value, "channel shown")
                        EnterIn(AFCHedit.TBRXfreq, "451.25")
                        AFCHedit.CBdecode.SelectedIndex = Decode
                        AFCHedit.CBencode.SelectedIndex = 9
                        AFCHedit.CBwn.SelectedIndex = 0
                        AFCHedit.CKbusylockout.Checked = True
                    End Sub)
        Dim Rows() As String = SavedRows(2)
        Same("57 00 20 08 00 50 12 45 00 50 12 45 ", Rows(0), "frequencies")
        ' D754I = C000h + 754 octal (1ECh); 88.5 = 0885h; busy lockout on clears bit 0.
        Same("57 00 28 08 EC C1 85 08 0A FF FF FF ", Rows(1), "tones and flags")
        Same(AFCH.Column6.Items(0), AFCH.DGV(6, 1).Value, "wide in the table")
        InDialog(1, Sub()
                        Same(Decode, AFCHedit.CBdecode.SelectedIndex, "decode tone read back")
                        Same(9, AFCHedit.CBencode.SelectedIndex, "encode tone read back")
                        Same(0, AFCHedit.CBwn.SelectedIndex, "wide read back")
                        ' A channel picked with the spinner stays picked when the dialog is activated again.
                        AFCHedit.UPCHno.Value = 4
                        CallInside(AFCHedit, "AFCHedit_Activated", AFCHedit, EventArgs.Empty)
                        EnterIn(AFCHedit.TBRXfreq, "453.5")
                    End Sub)
        Same("453.5", AFCH.DGV(1, 3).Value, "RX of the channel picked with the spinner")
        Same("451.25", AFCH.DGV(1, 1).Value, "RX of the channel the dialog opened on")
    End Sub

    Public Sub DialogFrequencyOutOfRangeShowsMessage()
        MainForm.NewToolStripMenuItem.PerformClick()
        Shown = ""
        InDialog(1, Sub()
                        AnswerMsgBox()
                        EnterIn(AFCHedit.TBRXfreq, "300")
                    End Sub)
        Same(LangStr(1425), Shown, "message")
    End Sub
End Module
