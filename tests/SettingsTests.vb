''' <summary>
''' Drives the settings dialogs, the View menu and the debug window as a user would, then checks
''' what lands in the shared WD array, the table captions and Setting.ini. Each dialog is answered
''' by calling WhenShown before clicking the menu item that opens it, because that click blocks in
''' the dialog's modal loop and the timer acts inside that loop. Tests that change the language or
''' the port restore English and COM3 in Finally blocks and save again, so later tests and the next
''' start see the usual Setting.ini. Tests that read WD first press New to reload the channel data.
''' </summary>
Module SettingsTests
    ''' <summary>
    ''' Setting.ini sits beside the executable, and Setting_save writes it there; the tests read it
    ''' back line by line.
    ''' </summary>
    Private ReadOnly Ini As String = IO.Path.Combine(Application.StartupPath, "Setting.ini")

    ' Picks a language in AFlang (Setup > Language File Setup) and presses Press.
    Private Sub ChooseLanguage(Index As Integer, Press As Func(Of Button))
        WhenShown(Function() AFlang, Sub(F)
                                         AFlang.LangSelect.SelectedIndex = Index
                                         Press().PerformClick()
                                     End Sub)
        MainForm.LanguageMenuItem1.PerformClick()
    End Sub

    Public Sub LanguageSwitchRelabelsTableAndIsSavedAtExit()
        ' Cancel comes first, so the English header (key 1009) and a false LangFlag prove that
        ' Cancel leaves both alone.
        ChooseLanguage(Language.ChineseL, Function() AFlang.BNcancel)
        Same(TextOf("English.dat", 1009), AFCH.DGV.Columns(1).HeaderText, "Cancel changes nothing")
        Check(Not LangFlag, "Cancel keeps LangFlag")
        ChooseLanguage(Language.ChineseL, Function() AFlang.OkButton)
        ' The Finally block switches back to English and saves even when a check fails, so
        ' Setting.ini does not keep "Language = Chinese".
        Try
            Same(TextOf("Chinese.dat", 1009), AFCH.DGV.Columns(1).HeaderText, "RX header")
            Same(TextOf("Chinese.dat", 1101), MainForm.FileMenu.Text, "File menu")
            ' Cell (5, 0) is channel 1's TX power, so the switch also relabels cell values as well
            ' as the headers.
            Same(TextOf("Chinese.dat", 1416), AFCH.DGV(5, 0).Value, "TX power of channel 1")
            Setting_save()
            ' The language is stored on the first line of Setting.ini.
            Same("Language = Chinese", IO.File.ReadAllLines(Ini)(0), "Setting.ini")
        Finally
            ChooseLanguage(Language.EnglishL, Function() AFlang.OkButton)
            Setting_save()
        End Try
        Same(TextOf("English.dat", 1009), AFCH.DGV.Columns(1).HeaderText, "RX header back in English")
    End Sub

    ' OK with nothing chosen keeps the dialog open; with a port it sets the port, the status bar
    ' and Setting.ini's Comport line, keeping the other lines.
    Public Sub PortDialogOkRewritesComportLine()
        Dim Before() As String = IO.File.ReadAllLines(Ini)
        Dim StayedOpen As Boolean
        WhenShown(Function() AFcom, Sub(F)
                                        ' An index of -1 means nothing is chosen, and Visible is
                                        ' read straight after that first OK.
                                        AFcom.COMSelect.SelectedIndex = -1
                                        AFcom.BNok.PerformClick()
                                        StayedOpen = AFcom.Visible
                                        ' COM7 is added by hand, so the test does not depend on
                                        ' which ports the machine has.
                                        AFcom.COMSelect.Items.Add("COM7")
                                        AFcom.COMSelect.SelectedIndex = AFcom.COMSelect.Items.Count - 1
                                        AFcom.BNok.PerformClick()
                                    End Sub)
        MainForm.ComportMenuItem1.PerformClick()
        Try
            Check(StayedOpen, "OK with nothing chosen keeps the dialog open")
            Same("COM7", MainForm.SerialPort1.PortName, "port")
            Same("COM7", MainForm.StatusLabel4.Text, "status bar")
            Dim After() As String = IO.File.ReadAllLines(Ini)
            ' The Comport line is the second line and holds only the number, so COM7 is saved as
            ' 7.
            Same("Comport = 7", After(1), "Comport line")
            Same(Before.Length, After.Length, "lines")
            ' The other lines survive the rewrite, except that the saved last line is the old one
            ' with its spaces removed and lowercased.
            Same(Replace(Before.Last(), " ", "").ToLower, After.Last(), "last line")
        Finally
            ' The port, the status bar and SaveComport are all set back to COM3 before saving, so
            ' the restored file matches what the window shows.
            MainForm.SerialPort1.PortName = "COM3"
            MainForm.StatusLabel4.Text = "COM3"
            SaveComport = "3"
            Setting_save()
        End Try
    End Sub

    Public Sub FunctionSettingChangesLandInWD()
        ' New reloads WD from DataLoad.dat, so the values checked below start from the file's
        ' defaults.
        MainForm.NewToolStripMenuItem.PerformClick()
        WhenShown(Function() AFfunction, Sub(F)
                                             Same(WD(5, 42), AFfunction.ComboBox1.SelectedIndex, "squelch shown on opening")
                                             AFfunction.ComboBox3.SelectedIndex = 4
                                             AFfunction.ComboBox7.SelectedIndex = 1
                                             AFfunction.CheckBox1.Checked = True
                                             AFfunction.CheckBox4.Checked = True
                                             Check(AFfunction.ComboBox9.Enabled And AFfunction.CheckBox2.Enabled, "VOX enables its level and CheckBox2")
                                             F.Close()
                                         End Sub)
        MainForm.FunctionMenuItem.PerformClick()
        ' ComboBox3 index 4 lands as 4 in WD(7, 42), CheckBox1 lands as 255 in WD(4, 47),
        ' ComboBox7 lands in WD(7, 46), and CheckBox4 sets bit 0 of WD(4, 42).
        Same(4, WD(7, 42), "time-out timer")
        Same(255, WD(4, 47), "alarm on is 255")
        Same(1, WD(7, 46), "VOX")
        Same(1, WD(4, 42) And 1, "bit 0 of WD(4, 42)")
    End Sub

    ' Values the controls cannot show are reset in WD; the others are kept as they are.
    Public Sub AsetupResetsValuesTheControlsCannotShow()
        MainForm.NewToolStripMenuItem.PerformClick()
        ' Each value is out of range for its control: 200 is past the squelch list, 7 is neither
        ' alarm value, and 5 is no VOX choice.
        WD(5, 42) = 200
        WD(4, 47) = 7
        WD(7, 46) = 5
        WD(9, 46) = 1
        ' 3 is binary 11, so both bit boxes should be ticked while the byte itself stays
        ' unchanged.
        WD(4, 42) = 3
        AFfunction_Asetup()
        Same(0, WD(5, 42), "squelch past the list")
        Same(0, AFfunction.ComboBox1.SelectedIndex, "squelch shown")
        Same(255, WD(4, 47), "any other alarm value")
        Same(0, WD(7, 46), "VOX other than 1")
        Check(AFfunction.CheckBox2.Checked And Not AFfunction.CheckBox2.Enabled, "CheckBox2 shows WD(9, 46), disabled without VOX")
        Same(3, WD(4, 42), "the bit byte is kept")
        Check(AFfunction.CheckBox3.Checked And AFfunction.CheckBox4.Checked, "bits 1 and 0")
    End Sub

    Public Sub ViewMenuHidesAndShowsBars()
        ' Each click flips the bar, so two clicks bring it back to where it started.
        MainForm.ToolBarToolStripMenuItem.PerformClick()
        Check(Not MainForm.NewToolStripButton.Visible, "toolbar hidden")
        MainForm.ToolBarToolStripMenuItem.PerformClick()
        Check(MainForm.NewToolStripButton.Visible And MainForm.CHeditStripButton2.Visible, "toolbar shown")
        MainForm.StatusBarToolStripMenuItem.PerformClick()
        Check(Not MainForm.StatusStrip.Visible, "status bar hidden")
        MainForm.StatusBarToolStripMenuItem.PerformClick()
        Check(MainForm.StatusStrip.Visible And MainForm.Timer1.Enabled, "status bar shown, clock running")
    End Sub

    Public Sub DebugWindowLogsAndRebuildsTheSameToneTables()
        AFdebug.Show()
        MainForm.NewToolStripMenuItem.PerformClick()
        Check(AFdebug.RunInformationLB.Items.Count > 0, "loading DataLoad.dat is logged")
        AFdebug.BNclear.PerformClick()
        Same(0, AFdebug.RunInformationLB.Items.Count, "Clear empties the log")
        ' The tables are snapshotted as joined strings before they are damaged.
        Dim Texts As String = String.Join(",", CTCIndex), D0 As String = String.Join(",", CTCD0), D1 As String = String.Join(",", CTCD1)
        Dim VV As String = String.Join(",", CTCVV)
        ' Entry 9 is 88.5 with bytes 08 and 85, so CTCVV(&H885) should hold 9; breaking it,
        ' CTCD0(9) and text 60 shows whether the two buttons rebuild all three tables identically.
        CTCIndex(60) = "" : CTCD0(9) = 0 : CTCVV(&H885) = -1
        AFdebug.BNctcToD0D1.PerformClick()
        AFdebug.Button1.PerformClick()
        AFdebug.Hide()
        Same(Texts, String.Join(",", CTCIndex), "texts")
        Same(D0 & D1, String.Join(",", CTCD0) & String.Join(",", CTCD1), "bytes")
        Same(VV, String.Join(",", CTCVV), "value to index")
    End Sub
End Module
