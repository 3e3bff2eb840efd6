''' <summary>
''' Loads the AFfunction settings screen from fixed cells of WD, mostly in rows 42, 46 and 47. Each
''' combo box takes its stored byte as the selected index. If the box rejects that index, the box
''' falls back to 0 and the byte in WD is reset to 0, so later saves write the corrected value.
''' Checkboxes count only 1 as checked and write other values back as 0. The byte at WD(4, 42) is
''' read as bit flags and left unchanged. ComboBox9 and CheckBox2 are enabled only while CheckBox1
''' is checked.
''' </summary>
Module G_AFfunctionAsetup
    Public Sub AFfunction_Asetup()
        With AFfunction
            Dim hex As Byte

            hex = WD(5, 42)
            Try
                ' SelectedIndex throws when the byte is past the item count, for example 7 with
                ' five items, which sends control to the reset below.
                .ComboBox1.SelectedIndex = hex
            Catch ex As Exception
                .ComboBox1.SelectedIndex = 0
                WD(5, 42) = 0
            End Try

            hex = WD(6, 42)
            Try
                .ComboBox2.SelectedIndex = hex
            Catch ex As Exception
                .ComboBox2.SelectedIndex = 0
                WD(6, 42) = 0
            End Try

            hex = WD(7, 42)
            Try
                .ComboBox3.SelectedIndex = hex
            Catch ex As Exception
                .ComboBox3.SelectedIndex = 0
                WD(7, 42) = 0
            End Try

            hex = WD(6, 46)
            Try
                .ComboBox4.SelectedIndex = hex
            Catch ex As Exception
                .ComboBox4.SelectedIndex = 0
                WD(6, 46) = 0
            End Try

            hex = WD(4, 46)
            Try
                .ComboBox5.SelectedIndex = hex
            Catch ex As Exception
                .ComboBox5.SelectedIndex = 0
                WD(4, 46) = 0
            End Try

            hex = WD(5, 46)
            Try
                .ComboBox6.SelectedIndex = hex
            Catch ex As Exception
                .ComboBox6.SelectedIndex = 0
                WD(5, 46) = 0
            End Try

            hex = WD(4, 47)
            Try
                ' Any nonzero byte selects item 1, and because of the single-line If the ": WD(4,
                ' 47) = 255" belongs to the Else branch only, normalising nonzero values to 255.
                If hex = 0 Then .ComboBox7.SelectedIndex = 0 Else .ComboBox7.SelectedIndex = 1 : WD(4, 47) = 255
            Catch ex As Exception
                .ComboBox7.SelectedIndex = 0
                WD(4, 47) = 0
            End Try

            hex = WD(5, 47)
            Try
                If hex = 0 Then .ComboBox8.SelectedIndex = 0 Else .ComboBox8.SelectedIndex = 1 : WD(5, 47) = 255
            Catch ex As Exception
                .ComboBox8.SelectedIndex = 0
                WD(5, 47) = 0
            End Try

            hex = WD(7, 46)
            ' Only exactly 1 counts as checked; 255 or any other value unchecks the box and is
            ' stored back as 0.
            If hex = 1 Then
                .CheckBox1.Checked = True
            Else
                .CheckBox1.Checked = False
                WD(7, 46) = 0
            End If
            ' Sets the enabled state before ComboBox9 and CheckBox2 are loaded; it is set again at
            ' the end.
            .ComboBox9.Enabled = .CheckBox1.Checked
            .CheckBox2.Enabled = .CheckBox1.Checked

            hex = WD(8, 46)
            Try
                .ComboBox9.SelectedIndex = hex
            Catch ex As Exception
                .ComboBox9.SelectedIndex = 0
                WD(8, 46) = 0
            End Try

            hex = WD(9, 46)
            If hex = 1 Then
                .CheckBox2.Checked = True
            Else
                .CheckBox2.Checked = False
                WD(9, 46) = 0
            End If

            '=======================================================
            hex = WD(4, 42)
            ' Bit 1 (value 2) drives CheckBox3 and bit 0 (value 1) drives CheckBox4, so a byte of
            ' 3 checks both.
            If (hex And 2) > 0 Then
                .CheckBox3.Checked = True
            Else
                .CheckBox3.Checked = False
            End If

            hex = WD(4, 42)
            If (hex And 1) > 0 Then
                .CheckBox4.Checked = True
            Else
                .CheckBox4.Checked = False

            End If

            hex = WD(11, 46)  'idle
            If hex = 1 Then
                .CheckBox5.Checked = True
            Else
                .CheckBox5.Checked = False
                WD(11, 46) = 0
            End If

            hex = WD(10, 46)  'PS
            If hex = 1 Then
                .CheckBox6.Checked = True
            Else
                .CheckBox6.Checked = False
                WD(10, 46) = 0
            End If
            ' Repeats the enabled-state rule after every control has been loaded.
            .ComboBox9.Enabled = .CheckBox1.Checked
            .CheckBox2.Enabled = .CheckBox1.Checked
        End With
    End Sub


End Module
