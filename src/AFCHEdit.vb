''' <summary>
''' A dialog for editing one channel row of the grid on AFCH, where grid columns 1 to 9 hold RX
''' frequency, TX frequency, CTCSS decode, CTCSS encode, TX power, wide/narrow, scan add, beat shift
''' and busy lockout. DGV_GetdataToCHedit copies a row into the controls while Forminit is True, so
''' the change handlers skip writing it back. Once Forminit is False, each control handler writes
''' its value straight to row CurrentRowIndex. UPCHno moves between rows, and pressing Enter in the
''' RX box creates or updates a channel.
''' </summary>
Public Class AFCHedit
    Public CurrentRowIndex, CheckIndex As Integer

    '----- 
    Private Sub AFCHedit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub AFCHedit_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        Me.Show()
        ' Activated fires each time the dialog regains focus and reloads the grid's current row;
        ' UPCHno moves the grid's current cell, so a channel picked there stays.
        CurrentRowIndex = AFCH.DGV.CurrentCell.RowIndex
        Try
            DGV_GetdataToCHedit(CurrentRowIndex)                    'show data in text box
            Forminit = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The settings panels are enabled only while an RX frequency is present, so an empty channel
    ''' cannot be given partial settings.
    ''' </summary>
    Public Sub RXfreqCheck()
        Dim TFB As Boolean = True
        If TBRXfreq.Text = "" Then TFB = False
        Panel1.Enabled = TFB
        Panelcheck.Enabled = TFB
    End Sub

    ''' <summary>
    ''' P is a zero-based grid row. Any exception, for example a row or column missing from the
    ''' grid, ends the copy early and leaves the remaining controls as they were.
    ''' </summary>
    Public Sub DGV_GetdataToCHedit(ByVal P As Integer)
        Try
                ' This must be set before any control changes: each assignment below raises a
                ' change event, and without the flag those handlers would write the half-loaded
                ' values back into the grid.
                Forminit = True
            TBRXfreq.Text = AFCH.DGV(1, P).Value                        'RX frequency
                TBTXfreq.Text = AFCH.DGV(2, P).Value                    'TX frequency
                '
            If AFCH.DGV(5, P).Value = C3_Setting.LocalizedStrings(1415, C3_Setting.LanguageIndex) Then
                    ' Index 0 matches localized string 1415 and any other text gives 1.
                    ' CBTXpower_SelectedIndexChanged maps back through the same index into
                    ' Column5.Items.
                    CBTXpower.SelectedIndex = 0
                Else
                    CBTXpower.SelectedIndex = 1
                End If                                                  'tx power
                ' The spinner is one-based, so row 0 shows channel 1. Its ValueChanged handler is
                ' suppressed by Forminit here.
                UPCHno.Value = P + 1
                ' The second argument is twice the channel number, so row 2 passes 6.
                CBdecode.SelectedIndex = CtcssValueAt(4, (P + 1) * 2)   'Decode inite
                CBencode.SelectedIndex = CtcssValueAt(6, (P + 1) * 2)   'encode inite
                If AFCH.DGV(6, P).Value = C3_Setting.LocalizedStrings(1411, C3_Setting.LanguageIndex) Then
                    CBwn.SelectedIndex = 0
                Else
                    CBwn.SelectedIndex = 1
                End If                                                  'write / narrow
                ' Each flag is checked only when the cell text equals localized string 1409
                ' exactly.
                CKscanadd.Checked = OBJCKToBoolean(AFCH.DGV(7, P).Value.ToString)
                CKbeatshift.Checked = OBJCKToBoolean(AFCH.DGV(8, P).Value.ToString)
                CKbusylockout.Checked = OBJCKToBoolean(AFCH.DGV(9, P).Value.ToString)
        Catch ex As Exception
        End Try
        ' This sits outside the Try so the flag is cleared even when loading fails partway.
        Forminit = False
    End Sub

    '-----
    Private Sub UPCHno_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UPCHno.ValueChanged
        Dim S$
        ' Without this guard, setting UPCHno.Value during a load would re-enter this handler.
        If Forminit Then Exit Sub
        CurrentRowIndex = UPCHno.Value - 1
        Try
            ' Moving the grid's current cell keeps the grid in step with the spinner, so the next
            ' Activated reloads this same channel.
            AFCH.DGV.CurrentCell = AFCH.DGV(1, CurrentRowIndex)
            S = AFCH.DGV(1, CurrentRowIndex).Value
            ' A row with no RX frequency counts as an unused channel, so the controls are blanked
            ' instead of loaded.
            If (S = "" Or S = Nothing) Then
                    AFCHedit_clear()
                Else
                    DGV_GetdataToCHedit(CurrentRowIndex)
                End If

            Exit Sub

        Catch ex As Exception

        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Any text other than localized string 1409, including an empty cell, gives False.
    ''' </summary>
    Public Function OBJCKToBoolean(ByVal S$) As Boolean
        If S = C3_Setting.LocalizedStrings(1409, C3_Setting.LanguageIndex) Then Return True
        Return False
    End Function
    ''' <summary>
    ''' These defaults use the same item order as the check box handlers: item 0 means on and item 1
    ''' means off. CTCSS columns 3 and 4 are not written.
    ''' </summary>
    Public Sub AFCHedit_addone(ByVal zp As Integer)     'Add first CH from AFCH
        With AFCH
            .DGV(1, zp).Value = TBRXfreq.Text
            .DGV(2, zp).Value = TBTXfreq.Text
            .DGV(5, zp).Value = .Column5.Items(1)     'TX Power
            .DGV(6, zp).Value = .Column6.Items(1)     'Write/Narrow
            .DGV(7, zp).Value = .Column7.Items(0)     'Scan Add ON
            .DGV(8, zp).Value = .Column8.Items(1)     'Beat Shift OFF
            .DGV(9, zp).Value = .Column9.Items(1)     'Busy Lockout OFF
        End With
    End Sub

    Public Sub AFCHedit_clear()
        ' This suppresses the change handlers, so clearing the controls leaves the grid row
        ' untouched.
        Forminit = True
        TBTXfreq.Text = ""
        TBRXfreq.Text = ""
        CBdecode.SelectedIndex = -1
        CBencode.SelectedIndex = -1
        CBwn.SelectedIndex = -1
        CBTXpower.SelectedIndex = -1
        CKscanadd.Checked = False
        CKbeatshift.Checked = False
        CKbusylockout.Checked = False
        Forminit = False
    End Sub
    ''' <summary>
    ''' Only the RX and TX cells are emptied. The other columns keep their values, but the row still
    ''' reads as unused because its RX is empty.
    ''' </summary>
    Public Sub AFCH_DGV_clearline(ByVal z As Integer)
        With AFCH
            .DGV(1, z).Value = ""
            .DGV(2, z).Value = ""
        End With
    End Sub
    '----- 
    Private Sub TBRXfreq_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TBRXfreq.TextChanged
        If Forminit Then Exit Sub
        If TBRXfreq.Text = "" Then Exit Sub
    End Sub
    '
    Private Sub TBRXfreq_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TBRXfreq.KeyPress
        Dim Dx As Double, i As Integer
        ' The key is replaced by KeyPressMHz's result, which gets the current text for context.
        e.KeyChar = KeyPressMHz(e.KeyChar, TBRXfreq.Text)
        If Asc(e.KeyChar) = Keys.Enter Then
            Dim S$
            S = TBRXfreq.Text
            If S = "" Then Exit Sub
            Try
                ' This is an implicit string-to-Double conversion. Unparsable text falls back to
                ' DefaultRxFreqMin, which then passes the range check below.
                Dx = S
            Catch ex As Exception
                Dx = C3_Setting.DefaultRxFreqMin
            End Try
            If FreqRangeCheck(Dx) Then
                ' Setting the TX text raises TBTXfreq_TextChanged, which copies it into column 2
                ' of CurrentRowIndex.
                TBTXfreq.Text = TBRXfreq.Text
                Panel1.Enabled = True
                Panelcheck.Enabled = True
                '
                i = UPCHno.Value - 1
                ' Defaults are written only when the row had no RX frequency; an existing channel
                ' keeps its settings and takes just the new RX.
                If CStr(AFCH.DGV(1, i).Value) = "" Then AFCHedit_addone(i) Else AFCH.DGV(1, i).Value = TBRXfreq.Text
            Else
                NativeWindowMethods.ShowCenteredMsgBox(C3_Setting.LocalizedStrings(1425, C3_Setting.LanguageIndex), +6)
            End If
        End If

    End Sub
    '-----
    Private Sub TBTXfreq_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TBTXfreq.TextChanged
        If Forminit Then Exit Sub
        If TBRXfreq.Text = "" Then Exit Sub
        ' This writes the raw text on every edit. The formatted value is written only when Enter
        ' is pressed.
        AFCH.DGV(2, CurrentRowIndex).Value = TBTXfreq.Text
    End Sub

    '
    Private Sub TBTXfreq_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TBTXfreq.KeyPress
        Dim Dx As Double
        e.KeyChar = KeyPressMHz(e.KeyChar, TBTXfreq.Text)
        If Asc(e.KeyChar) = Keys.Enter Then
            Try
                ' If the text cannot be parsed, it becomes DefaultRxFreqMin, which is then written
                ' back in formatted form.
                Dx = TBTXfreq.Text
            Catch ex As Exception
                Dx = C3_Setting.DefaultRxFreqMin
            End Try
            If FreqRangeCheck(Dx) = False Then NativeWindowMethods.ShowCenteredMsgBox(C3_Setting.LocalizedStrings(1425, C3_Setting.LanguageIndex), +6)
            ' The field is reformatted whether or not it passed the range check; for example,
            ' 145.5 becomes "145.50000".
            TBTXfreq.Text = Format(Dx, "000.00000")
            Panel1.Enabled = True
            Panelcheck.Enabled = True
            '
        End If
    End Sub
    '-----
    Private Sub CBdecode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CBdecode.SelectedIndexChanged
        If Forminit Then Exit Sub
        If TBRXfreq.Text = "" Then Exit Sub
        ' The combo's display text is stored as is, with no mapping through column items.
        AFCH.DGV(3, CurrentRowIndex).Value = CBdecode.Text                      'AFCH_CTCSS_Decode
    End Sub
    '
    Private Sub CBencode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CBencode.SelectedIndexChanged
        If Forminit Then Exit Sub
        If TBRXfreq.Text = "" Then Exit Sub
        AFCH.DGV(4, CurrentRowIndex).Value = CBencode.Text                      'AFCH_CTCSS_Encode
    End Sub
    '-----
    Private Sub CBwn_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CBwn.SelectedIndexChanged
        If Forminit Then Exit Sub
        If TBRXfreq.Text = "" Then Exit Sub
        ' The combo index selects the matching entry in Column6.Items, so both lists must keep the
        ' same order.
        AFCH.DGV(6, CurrentRowIndex).Value = AFCH.Column6.Items(CBwn.SelectedIndex)
    End Sub
    '-----
    Private Sub CBTXpower_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CBTXpower.SelectedIndexChanged
        If Forminit Then Exit Sub
        If TBRXfreq.Text = "" Then Exit Sub
        ' As with wide/narrow, the index into Column5.Items relies on both lists sharing the same
        ' order.
        AFCH.DGV(5, CurrentRowIndex).Value = AFCH.Column5.Items(CBTXpower.SelectedIndex)
    End Sub
    '-----
    Private Sub GroupBox1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles GroupBox1.Enter
        If Forminit Then Exit Sub
    End Sub
    '----- Check box Add 
    Private Sub CKscanadd_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CKscanadd.CheckedChanged
        If Forminit Then Exit Sub
        If TBRXfreq.Text = "" Then Exit Sub
        CheckIndex = 1
        ' A checked box maps to item 0 and an unchecked box to item 1, the same order
        ' AFCHedit_addone uses for its on and off defaults.
        If CKscanadd.Checked Then CheckIndex = 0
        AFCH.DGV(7, CurrentRowIndex).Value = AFCH.Column7.Items(CheckIndex)
    End Sub
    '
    Private Sub CKbeatshift_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CKbeatshift.CheckedChanged
        If Forminit Then Exit Sub
        If TBRXfreq.Text = "" Then Exit Sub
        CheckIndex = 1
        If CKbeatshift.Checked Then CheckIndex = 0
        AFCH.DGV(8, CurrentRowIndex).Value = AFCH.Column8.Items(CheckIndex)
    End Sub
    Private Sub CKbusylockout_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CKbusylockout.CheckedChanged
        If Forminit Then Exit Sub
        If TBRXfreq.Text = "" Then Exit Sub
        CheckIndex = 1
        If CKbusylockout.Checked Then CheckIndex = 0
        AFCH.DGV(9, CurrentRowIndex).Value = AFCH.Column9.Items(CheckIndex)
    End Sub
    '----- key press F4
    Private Sub AFCHedit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F4 closes the dialog the same way the cancel button does.
        If (e.KeyCode = Keys.F4) Then Close()
    End Sub

    '----- Close button
    Private Sub BNcancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BNcancel.Click
        Close()
    End Sub

End Class
