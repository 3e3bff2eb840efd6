''' <summary>
''' Relabels the grid, menus, toolbar and dialogs with texts from LocalizedStrings for the current
''' LanguageIndex, so SelectIni must have filled that column first. Each control takes a fixed
''' numeric key, and several keys are shared, such as 1001 and 1002 for every OK and Cancel button
''' relabeled here. Combo entries are replaced in place by index rather than re-added, so the lists
''' keep their length and order, and each combo must already hold the indexed items.
''' </summary>
Module M_Setting_LangChanged
    Public Sub LangChanged()
        ' The index is read once, so all labels in one call come from the same column; a key
        ' absent from the loaded file leaves Nothing, which a Text property shows as empty.
        Dim t As Integer = LanguageIndex
        'DataGridView1
        With AFCH
            ' Header keys are not in column order: column 2 gets 1011 and column 3 gets 1010. The
            ' AFCHedit labels below reuse 1008, 1009 and 1011.
            .DGV.Columns(0).HeaderText = LocalizedStrings(1008, t)          ' "CH"    'CHNO
            .DGV.Columns(1).HeaderText = LocalizedStrings(1009, t)          '"Name"  'CHname
            .DGV.Columns(2).HeaderText = LocalizedStrings(1011, t)         '"TX"    'TXfq
            .DGV.Columns(3).HeaderText = LocalizedStrings(1010, t)         '"RX"   'RXfq
            .DGV.Columns(4).HeaderText = LocalizedStrings(1012, t)      '"TX Tone" 'Tx Tone
            .DGV.Columns(5).HeaderText = LocalizedStrings(1014, t)     '"Bandwidth"
            .DGV.Columns(6).HeaderText = LocalizedStrings(1015, t)     '"TX Power"       'TXpower
            .DGV.Columns(7).HeaderText = LocalizedStrings(1013, t)     '"ScanAdd"         'SCANADD
            .DGV.Columns(8).HeaderText = LocalizedStrings(1020, t)      '"BSO"
            .DGV.Columns(9).HeaderText = LocalizedStrings(1016, t)      '"BL"
        End With

        With MainForm
            ' The File menu takes keys 1101 to 1108; no control in this routine takes 1107.
            .FileMenu.Text = LocalizedStrings(1101, t)    '1101	檔案
            .NewToolStripMenuItem.Text = LocalizedStrings(1102, t)    '1102	開新檔案
            .OpenToolStripMenuItem.Text = LocalizedStrings(1103, t)    '1103	開啓
            .SaveToolStripMenuItem.Text = LocalizedStrings(1104, t)    '1104	存檔
            .PrintToolStripMenuItem.Text = LocalizedStrings(1105, t)    '1105	列印
            .PrintPreviewToolStripMenuItem.Text = LocalizedStrings(1106, t)    '1106	預覽
            .ExitToolStripMenuItem.Text = LocalizedStrings(1108, t)    '1108	結束
            '
            .ProgramMenu.Text = LocalizedStrings(1109, t)
            '
            .NewToolStripButton.Text = LocalizedStrings(1201, t)
            .OpenToolStripButton.Text = LocalizedStrings(1202, t)
            .SaveToolStripButton.Text = LocalizedStrings(1203, t)
            .ToolStripREAD.ToolTipText = LocalizedStrings(1450, t)
            .ToolStripWRITE.ToolTipText = LocalizedStrings(1451, t)
            .CHeditStripButton2.ToolTipText = LocalizedStrings(1452, t)
            .EditMenu.Text = LocalizedStrings(1134, t)
            .ChannelMenuItem.Text = LocalizedStrings(1135, t)
            .BatchChannelMenuItem.Text = LocalizedStrings(1136, t)
            .FunctionMenuItem.Text = LocalizedStrings(1137, t)
            .ReadMenuItem.Text = LocalizedStrings(1110, t)
            .WriteMenuItem.Text = LocalizedStrings(1111, t)
            .SetupMenu.Text = LocalizedStrings(1112, t)
            .ModelinfoMenuItem1.Text = LocalizedStrings(1130, t)
            ' Inside the MainForm block, controls of other forms are named in full; AFmodel shares
            ' the OK and Cancel keys.
            AFmodel.LBmodel.Text = LocalizedStrings(1327, t)
            AFmodel.LBFreq.Text = LocalizedStrings(1328, t)
            AFmodel.OkButton.Text = LocalizedStrings(1001, t)
            AFmodel.BNcancel.Text = LocalizedStrings(1002, t)
            ' The menu item takes 1113, and the COM dialog's title and list label take 1211 and
            ' 1216.
            .ComportMenuItem1.Text = LocalizedStrings(1113, t)
            AFcom.Text = LocalizedStrings(1211, t)
            AFcom.LBcomlist.Text = LocalizedStrings(1216, t)
            AFcom.BNok.Text = LocalizedStrings(1001, t)
            AFcom.BNcancel.Text = LocalizedStrings(1002, t)
            .LanguageMenuItem1.Text = LocalizedStrings(1114, t)
            ' The nested With switches the target to AFlang until its End With; the outer MainForm
            ' block resumes afterwards.
            With AFlang
                .Text = LocalizedStrings(1212, t)
                .LBlang.Text = LocalizedStrings(1223, t)
                .OkButton.Text = LocalizedStrings(1001, t)
                .BNcancel.Text = LocalizedStrings(1002, t)
                .LangSelect.Items(0) = LocalizedStrings(1402, t)    ' Chinese
                .LangSelect.Items(1) = LocalizedStrings(1403, t)    ' "English"
            End With
            .ViewMenu.Text = LocalizedStrings(1118, t)
            .ToolBarToolStripMenuItem.Text = LocalizedStrings(1119, t)
            .StatusBarToolStripMenuItem.Text = LocalizedStrings(1120, t)
            .HelpMenu.Text = LocalizedStrings(1116, t)
            .HelptopicsMenuItem.Text = LocalizedStrings(1117, t)
            .AboutMenuItem.Text = LocalizedStrings(1115, t)

            '---------關於 
            AFabout.LB1.Text = LocalizedStrings(1121, t)
            AFabout.LB2.Text = LocalizedStrings(1122, t)
            AFabout.LB3.Text = LocalizedStrings(1123, t)
            AFabout.LB4.Text = LocalizedStrings(1124, t)
            AFabout.LB6.Text = LocalizedStrings(1126, t)
            ' Chr(13) separates the three texts with carriage returns only, with no line feed.
            AFabout.TextBox1.Text = LocalizedStrings(1127, t) & Chr(13) & LocalizedStrings(1128, t) & Chr(13) & LocalizedStrings(1129, t)
        End With

        With AFCH
            .Text = LocalizedStrings(1141, t)
            ' DGV
            .CTCDCS.Items(0) = LocalizedStrings(1431, t)
            ' Column5 shares keys 1415 and 1416 with the CBTXpower combos, and Column6 shares 1411
            ' and 1412 with CBwn.
            .Column5.Items(0) = LocalizedStrings(1415, t)
            .Column5.Items(1) = LocalizedStrings(1416, t)
            .Column6.Items(0) = LocalizedStrings(1411, t)
            .Column6.Items(1) = LocalizedStrings(1412, t)
            ' Columns 7, 8 and 9 all get the same pair, key 1424 at index 0 and 1401 at index 1.
            .Column7.Items(0) = LocalizedStrings(1424, t)
            .Column7.Items(1) = LocalizedStrings(1401, t)
            .Column8.Items(0) = LocalizedStrings(1424, t)
            .Column8.Items(1) = LocalizedStrings(1401, t)
            .Column9.Items(0) = LocalizedStrings(1424, t)
            .Column9.Items(1) = LocalizedStrings(1401, t)
        End With

        ' The read/write form's title is cleared rather than localized.
        ReadWriteForm.Text = ""
        ReadWriteForm.BNok.Text = LocalizedStrings(1001, t)
        ReadWriteForm.BNcancel.Text = LocalizedStrings(1002, t)
        With AFCHedit
            .LBCHNO.Text = LocalizedStrings(1008, t)          ' "CH"    'CHNO
            .Label1.Text = LocalizedStrings(1009, t)          '"Name"  'CHname
            .Label2.Text = LocalizedStrings(1011, t)         '"TX"    'TXfq
            ' Labels 3 and 4 use keys 1139 and 1140, which AFCHbatch also uses for its labels 3
            ' and 4.
            .Label3.Text = LocalizedStrings(1139, t)
            .Label4.Text = LocalizedStrings(1140, t)
            .Label5.Text = LocalizedStrings(1015, t)     '"TX Power"       'TXpower
            .Label6.Text = LocalizedStrings(1014, t)     '"Bandwidth"
            .CKscanadd.Text = LocalizedStrings(1013, t)     '"ScanAdd"         'SCANADD
            .CKbeatshift.Text = LocalizedStrings(1020, t)      '"BSO"
            .CKbusylockout.Text = LocalizedStrings(1016, t)      '"BL"

            ' The bandwidth and power combos get the same keys as grid columns 6 and 5, so the
            ' edit form shows the same wording as the grid.
            .CBwn.Items(0) = LocalizedStrings(1411, t)    '"Wideband (25 KHz)" 0
            .CBwn.Items(1) = LocalizedStrings(1412, t)    '"Narrowband (12.5 KHz)" 1

            .CBTXpower.Items(0) = LocalizedStrings(1415, t)                    '"Low (1 / 5 W)" 0
            .CBTXpower.Items(1) = LocalizedStrings(1416, t)                    '"High (1 / 4 W)" 1
        End With

        With AFCHbatch
            ' Keys 1142 to 1151 are specific to the batch form; the rest are shared with the edit
            ' form or with every OK and Cancel button.
            .Label1.Text = LocalizedStrings(1142, t)
            .Label2.Text = LocalizedStrings(1143, t)

            .Label3.Text = LocalizedStrings(1139, t)
            .Label4.Text = LocalizedStrings(1140, t)
            .Label5.Text = LocalizedStrings(1015, t)
            .Label6.Text = LocalizedStrings(1014, t)
            .Label7.Text = LocalizedStrings(1144, t)

            .CKscanadd.Text = LocalizedStrings(1013, t)
            .CKbeatshift.Text = LocalizedStrings(1020, t)
            .CKbusylockout.Text = LocalizedStrings(1016, t)
            .RadioButton1.Text = LocalizedStrings(1145, t)
            .RadioButton2.Text = LocalizedStrings(1146, t)
            .Label8.Text = LocalizedStrings(1149, t)
            .Label9.Text = LocalizedStrings(1150, t)
            .RadioButton3.Text = LocalizedStrings(1147, t)
            .RadioButton4.Text = LocalizedStrings(1148, t)
            .BNok.Text = LocalizedStrings(1001, t)
            .BNcancel.Text = LocalizedStrings(1002, t)
            .BNCHcls.Text = LocalizedStrings(1151, t)

            .CBwn.Items(0) = LocalizedStrings(1411, t)    '"Wideband (25 KHz)" 0
            .CBwn.Items(1) = LocalizedStrings(1412, t)    '"Narrowband (12.5 KHz)" 1

            .CBTXpower.Items(0) = LocalizedStrings(1415, t)                    '"Low (1 / 5 W)" 0
            .CBTXpower.Items(1) = LocalizedStrings(1416, t)                    '"High (1 / 4 W)" 1
        End With


        With AFfunction
            ' AFfunction labels use key 1305 and keys 1329 to 1343.
            .Label1.Text = LocalizedStrings(1305, t)
            .Label2.Text = LocalizedStrings(1329, t)
            .Label3.Text = LocalizedStrings(1330, t)
            .Label4.Text = LocalizedStrings(1331, t)
            .Label5.Text = LocalizedStrings(1332, t)
            .Label6.Text = LocalizedStrings(1333, t)
            .Label7.Text = LocalizedStrings(1334, t)
            .Label8.Text = LocalizedStrings(1335, t) 'Vox Level:
            .GBVOX.Text = LocalizedStrings(1343, t)
            .CheckBox1.Text = LocalizedStrings(1336, t)
            .CheckBox2.Text = LocalizedStrings(1337, t)
            .CheckBox3.Text = LocalizedStrings(1338, t)
            .CheckBox4.Text = LocalizedStrings(1339, t)
            .CheckBox5.Text = LocalizedStrings(1340, t)
            .CheckBox6.Text = LocalizedStrings(1341, t)
            .Label9.Text = LocalizedStrings(1342, t)

            ' Key 1426 is the first entry of ComboBox2 to 5 and 7. ComboBox2 continues with 1428
            ' to 1430, while 4, 5 and 7 take 1427 as their second entry.
            .ComboBox2.Items(0) = LocalizedStrings(1426, t)
            .ComboBox2.Items(1) = LocalizedStrings(1428, t)
            .ComboBox2.Items(2) = LocalizedStrings(1429, t)
            .ComboBox2.Items(3) = LocalizedStrings(1430, t)

            .ComboBox3.Items(0) = LocalizedStrings(1426, t)
            .ComboBox4.Items(0) = LocalizedStrings(1426, t)
            .ComboBox4.Items(1) = LocalizedStrings(1427, t)
            .ComboBox5.Items(0) = LocalizedStrings(1426, t)
            .ComboBox5.Items(1) = LocalizedStrings(1427, t)
            ' ComboBox6 lists 1403 before 1402, the reverse of the order used by AFlang's
            ' LangSelect.
            .ComboBox6.Items(0) = LocalizedStrings(1403, t)
            .ComboBox6.Items(1) = LocalizedStrings(1402, t)
            .ComboBox7.Items(0) = LocalizedStrings(1426, t)
            .ComboBox7.Items(1) = LocalizedStrings(1427, t)
            ' ComboBox8 uses its own pair, 1448 and 1449.
            .ComboBox8.Items(0) = LocalizedStrings(1448, t)
            .ComboBox8.Items(1) = LocalizedStrings(1449, t)
        End With
        '----------AFtone---簡碼   QT DT 顯示
        With AFTone
            ' The tone dialog's three tone fields share key 1431 with the first entry of the
            ' grid's CTCDCS column.
            .Text = LocalizedStrings(1439, t)
            .ToneFF1.Text = LocalizedStrings(1431, t)
            .ToneFF2.Text = LocalizedStrings(1431, t)
            .ToneFF3.Text = LocalizedStrings(1431, t)
            .CodeSync.Text = LocalizedStrings(1447, t)
        End With
    End Sub

End Module
