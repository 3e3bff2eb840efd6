' Runs the MDI main window. It hosts the AFCH child form across its whole client area and sends
' menu clicks, toolbar clicks and Ctrl+R/Ctrl+W key presses to shared routines (ReadWT, WriteWT,
' FileSave, File_Opena) and to modal dialogs. Load sets the title, docks AFCH, clears the grid,
' shows the date and then calls FormLoad. Closing saves the settings and asks twice through
' FormMsgBox, reading each answer from the shared MsgKey. Timer1 keeps the clock label current.
Imports System.ComponentModel
Imports System.IO.Ports
Public Class MainForm
    Private m_ChildFormNumber As Integer
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "QUARAVIO-" + ProgName
        ' AFCH must become an MDI child before Show so that it opens inside this window, and
        ' DockStyle.Fill makes it cover the client area.
        AFCH.MdiParent = Me
        AFCH.Dock = DockStyle.Fill
        AFCH.Show()
        ' Forminit is True only while DGV_Clear runs and is False again before FormLoad, so the
        ' flag marks this first clear at load.
        Forminit = True
        DGV_Clear()
        Forminit = False
        ' The date is written once at load with a four-digit year and zero-padded month and day,
        ' and nothing refreshes it afterwards.
        DateStatusLabel.Text = DateTime.Now.ToString("yyyy/MM/dd")
        FormLoad()
    End Sub
    '软件内，主窗口窗口关闭时询问是否保存数据
    Private Sub MainForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Settings are saved before any prompt, so they are written even when the user then
        ' cancels the close.
        Setting_save()
        ' FormMsgBox leaves the answer in MsgKey, where 1 means confirm. Any other value sets
        ' e.Cancel, and the window stays open.
        FormMsgBox(LocalizedStrings(1432, LanguageIndex), 1, LangStr(1435), 350, 160)
        If MsgKey <> 1 Then
            e.Cancel = True
        Else
            ' The save question is asked only after the close is confirmed. An answer of 1 runs
            ' FileSave before the window closes, and any other answer closes without saving.
            FormMsgBox(LocalizedStrings(1432, LanguageIndex), 1, LangStr(1438), 350, 160)
            If MsgKey = 1 Then
                FileSave()
            End If
        End If


    End Sub
    '退出菜单
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        ' The form data is reloaded first, and ReadToLoad runs on the refreshed form.
        FormDataLoad()   '新建，刷新表单
        ReadToLoad()
    End Sub

    '文件另存为
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim dlg As New SaveFileDialog()
        dlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' The filter holds pairs of display text and pattern split by "|". The first pair, text
        ' files, is selected by default.
        dlg.Filter = "文本文件(*.txt)|*.txt|所有文件(*.*)|*.*"

        If dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim fName As String = dlg.FileName

        End If
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub BatchChannelMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BatchChannelMenuItem.Click
        AFCHbatch.ShowDialog()
    End Sub

    Private Sub HelpMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpMenu.Click

    End Sub

    Private Sub HelptopicsMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelptopicsMenuItem.Click
        ' The English help file is the default, and LangFlag True switches to the Chinese one. A
        ' bare file name is resolved against the working directory and opened by its associated
        ' viewer.
        Dim fpath As String = "BF_english.chm"
        If LangFlag Then
            fpath = "BF_chinese.chm"
        End If
        System.Diagnostics.Process.Start(fpath)
    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutMenuItem.Click
        AFabout.ShowDialog()
    End Sub

    Private Sub ViewMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewMenu.Click

    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' The menu item's Checked state drives every button listed in ToolBar_visible at once.
        ToolBar_visible(ToolBarToolStripMenuItem.Checked)
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub
    '工具栏可见性设置（用于同时控制多个图标按钮）
    Sub ToolBar_visible(b As Boolean)
        NewToolStripButton.Visible = b
        OpenToolStripButton.Visible = b
        SaveToolStripButton.Visible = b
        ToolStripSeparator1.Visible = b

        CHeditStripButton2.Visible = b
        ToolStripSeparator6.Visible = b
        ToolStripREAD.Visible = b
        ToolStripWRITE.Visible = b

        HelpToolStripButton.Visible = b
    End Sub
    Private Sub SetupMenu_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub ModelinfoMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ModelinfoMenuItem1.Click
        AFmodel.ShowDialog()
    End Sub

    Private Sub LanguageMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LanguageMenuItem1.Click
        AFlang.ShowDialog()
    End Sub

    Private Sub ComportMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ComportMenuItem1.Click
        AFcom.ShowDialog()
    End Sub
    '读表菜单，依照不同状态进行不同操作
    Private Sub ReadDDStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReadMenuItem.Click, ToolStripREAD.Click
        ' ReadMenuItem and ToolStripREAD also have separate empty handlers, so this handler does
        ' all the work for both.
        ReadWT()
    End Sub
    '写表菜单，依照不同状态进行不同操作
    Private Sub WriteDDStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WriteMenuItem.Click, ToolStripWRITE.Click
        WriteWT()
    End Sub

    Private Sub MenuStrip_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MenuStrip.KeyDown

    End Sub

    Private Sub MenuStrip_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles MenuStrip.ItemClicked

    End Sub
    '打开文件
    Private Sub OpenToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click, OpenToolStripMenuItem.Click
        File_Opena()
    End Sub
    '保存文件
    Private Sub SaveToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click, SaveToolStripMenuItem.Click
        FileSave()
    End Sub

    Private Sub CHeditStripButton_Click(sender As Object, e As EventArgs) Handles CHeditStripButton.Click, ChannelMenuItem.Click, CHeditStripButton2.Click
        ' The title is set from LangStr on every open, so the dialog follows the current language.
        AFCHedit.Text = LangStr(1452)
        AFCHedit.ShowDialog()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click

    End Sub

    Private Sub FunctionMenuItem_Click(sender As Object, e As EventArgs) Handles FunctionMenuItem.Click
        AFfunction.ShowDialog()
    End Sub

    Private Sub ToolStrip_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip.ItemClicked

    End Sub

    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click

    End Sub

    Private Sub ReadMenuItem_Click(sender As Object, e As EventArgs) Handles ReadMenuItem.Click

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' "HH" is a 24-hour clock, so 14:05:09 shows as 14:05:09. Timer1 ticks every 1000 ms.
        TimeStatusLabel.Text = DateTime.Now.ToString("HH:mm:ss")
    End Sub
    '控件按键， 作为快捷键使用
    Private Sub MainForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' These shortcuts repeat the read and write commands. Keys pressed inside child controls
        ' reach this handler only when KeyPreview is enabled on the form.
        If e.Control AndAlso e.KeyCode = Keys.R Then
            ReadWT()
        End If
        If e.Control AndAlso e.KeyCode = Keys.W Then
            WriteWT()
        End If
    End Sub
    Private Sub WriteMenuItem_Click(sender As Object, e As EventArgs) Handles WriteMenuItem.Click
    End Sub

    Private Sub ToolStripREAD_Click(sender As Object, e As EventArgs) Handles ToolStripREAD.Click
    End Sub

    Private Sub SetupMenu1_Click(sender As Object, e As EventArgs) Handles SetupMenu.Click
    End Sub

    Private Sub AboutMenu_Click(sender As Object, e As EventArgs) Handles AboutMenu.Click
        ' The top-level About menu opens the same dialog as AboutMenuItem.
        AFabout.ShowDialog()
    End Sub

    Private Sub ToneMenuItem_Click(sender As Object, e As EventArgs) Handles ToneMenuItem.Click
        AFTone.ShowDialog()
    End Sub
End Class
