''' <summary>
''' Fills the option lists of the AFCH grid columns, the AFCHedit combo boxes and the AFfunction
''' combo boxes with LocalizedStrings entries for the current LanguageIndex, and sets
''' AFlang.LangSelect to that index. Each list is cleared before it is filled, so calling this again
''' after a language change replaces the entries instead of appending to them. An item's position is
''' its meaning, so lists that share strings add them in the same order.
''' </summary>
Module D_OBJinit

    Function OBJ_init() As Boolean
        Dim L% = LanguageIndex
        With AFlang.LangSelect
            .SelectedIndex = L
        End With
        With AFCH
            .Column5.Items.Clear()
            ' Column5 and CBTXpower match: 1415 at index 0, 1416 at index 1.
            .Column5.Items.Add(LocalizedStrings(1415, L))
            .Column5.Items.Add(LocalizedStrings(1416, L))
            .Column6.Items.Clear()
            ' Same order as CBwn: 1411 wide at 0, 1412 narrow at 1.
            .Column6.Items.Add(LocalizedStrings(1411, L))
            .Column6.Items.Add(LocalizedStrings(1412, L))
            .Column7.Items.Clear()
            ' Columns 7, 8 and 9 all hold 1424 at index 0 and 1401 at index 1.
            .Column7.Items.Add(LocalizedStrings(1424, L))
            .Column7.Items.Add(LocalizedStrings(1401, L))
            .Column8.Items.Clear()
            .Column8.Items.Add(LocalizedStrings(1424, L))
            .Column8.Items.Add(LocalizedStrings(1401, L))
            .Column9.Items.Clear()
            .Column9.Items.Add(LocalizedStrings(1424, L))
            .Column9.Items.Add(LocalizedStrings(1401, L))
        End With
        With AFCHedit
            .CBwn.Items.Clear()
            .CBwn.Items.Add(LocalizedStrings(1411, L))
            .CBwn.Items.Add(LocalizedStrings(1412, L))
            .CBTXpower.Items.Clear()
            .CBTXpower.Items.Add(LocalizedStrings(1415, L))
            .CBTXpower.Items.Add(LocalizedStrings(1416, L))
        End With
        With AFfunction
            .ComboBox2.Items.Clear()
            .ComboBox2.Items.Add(LocalizedStrings(1426, L))
            .ComboBox2.Items.Add(LocalizedStrings(1428, L))
            .ComboBox2.Items.Add(LocalizedStrings(1429, L))
            .ComboBox2.Items.Add(LocalizedStrings(1430, L))
            .ComboBox3.Items.Clear()
            .ComboBox3.Items.Add(LocalizedStrings(1426, L))
            Dim i%
            ' ComboBox3 holds the 1426 string at index 0, then the seven numbers 30, 60 and so on
            ' up to 210, so the item at index n above zero is n times 30.
            For i = 30 To 210 Step 30
                .ComboBox3.Items.Add(i)
            Next
            .ComboBox4.Items.Clear()
            .ComboBox4.Items.Add(LocalizedStrings(1426, L))
            .ComboBox4.Items.Add(LocalizedStrings(1427, L))
            .ComboBox5.Items.Clear()
            .ComboBox5.Items.Add(LocalizedStrings(1426, L))
            .ComboBox5.Items.Add(LocalizedStrings(1427, L))
            .ComboBox6.Items.Clear()
            ' Unlike the two-item lists around it, ComboBox6 starts with 1403 and then 1402.
            .ComboBox6.Items.Add(LocalizedStrings(1403, L))
            .ComboBox6.Items.Add(LocalizedStrings(1402, L))
            .ComboBox7.Items.Clear()
            .ComboBox7.Items.Add(LocalizedStrings(1426, L))
            .ComboBox7.Items.Add(LocalizedStrings(1427, L))
            .ComboBox8.Items.Clear()
            .ComboBox8.Items.Add(LocalizedStrings(1426, L))
            .ComboBox8.Items.Add(LocalizedStrings(1427, L))
        End With
        Return True
    End Function

End Module
