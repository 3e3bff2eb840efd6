''' <summary>
''' Copies each control's state into a fixed byte of WD rows 42, 46 and 47 as soon as the user
''' changes it. Activated refills the controls from WD through AFfunction_Asetup with Forminit set,
''' so the handlers fired by that fill skip their writes. Most combo boxes store their selected
''' index as the byte. ComboBox7 and ComboBox8 store 255 or 0, and most check boxes store 1 or 0.
''' CheckBox3 and CheckBox4 share one byte as separate bits.
''' </summary>
Public Class AFfunction

    ' Each control writes its WD byte back, the inverse of AFfunction_Asetup.
    Private Sub AFfunction_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Forminit must be set before the fill and cleared after it, or every value
        ' AFfunction_Asetup puts into a control would be written straight back to WD.
        Forminit = True
        AFfunction_Asetup()
        Forminit = False
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The index becomes the byte unchanged, so the item order must match the byte values; in
        ' the radio test, byte 5 of row 42 set to 07 shows as item 7.
        If Not Forminit Then WD(5, 42) = ComboBox1.SelectedIndex
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        If Not Forminit Then WD(6, 42) = ComboBox2.SelectedIndex
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        If Not Forminit Then WD(7, 42) = ComboBox3.SelectedIndex
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        If Not Forminit Then WD(6, 46) = ComboBox4.SelectedIndex
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged
        If Not Forminit Then WD(4, 46) = ComboBox5.SelectedIndex
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged
        If Not Forminit Then WD(5, 46) = ComboBox6.SelectedIndex
    End Sub

    ' Item 1 is stored as 255.
    Private Sub ComboBox7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox7.SelectedIndexChanged
        ' Every index other than 1, including 0, stores 0.
        If Not Forminit Then WD(4, 47) = If(ComboBox7.SelectedIndex = 1, 255, 0)
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox8.SelectedIndexChanged
        If Not Forminit Then WD(5, 47) = If(ComboBox8.SelectedIndex = 1, 255, 0)
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox9.SelectedIndexChanged
        If Not Forminit Then WD(8, 46) = ComboBox9.SelectedIndex
    End Sub

    ' ComboBox9 and CheckBox2 can be used only while CheckBox1 is checked.
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' These two lines run even while Forminit is set, so the enabled state also follows values
        ' loaded from WD.
        ComboBox9.Enabled = CheckBox1.Checked
        CheckBox2.Enabled = CheckBox1.Checked
        If Not Forminit Then WD(7, 46) = If(CheckBox1.Checked, 1, 0)
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If Not Forminit Then WD(9, 46) = If(CheckBox2.Checked, 1, 0)
    End Sub

    ' CheckBox3 and CheckBox4 are bits 1 and 0 of WD(4, 42).
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        ' Only bit 1 is cleared and then set from the box, so bit 0 and the upper bits survive;
        ' for example, 03h with CheckBox3 unchecked becomes 01h.
        If Not Forminit Then WD(4, 42) = (WD(4, 42) And Not 2) Or If(CheckBox3.Checked, 2, 0)
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If Not Forminit Then WD(4, 42) = (WD(4, 42) And Not 1) Or If(CheckBox4.Checked, 1, 0)
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        If Not Forminit Then WD(11, 46) = If(CheckBox5.Checked, 1, 0)
    End Sub

    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        If Not Forminit Then WD(10, 46) = If(CheckBox6.Checked, 1, 0)
    End Sub

End Class
