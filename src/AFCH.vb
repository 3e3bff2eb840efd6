Public Class AFCH

    ''' <summary>
    ''' A change to a channel's cell goes to that channel's WD bytes, the inverse of ReadToLoad.
    ''' Filling the table sets Forminit, so it writes nothing.
    ''' </summary>
    Private Sub DGV_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellValueChanged
        If Forminit Or e.RowIndex < 0 Then Exit Sub
        Dim CHdatas As Integer = (e.RowIndex + 1) * 2
        Dim V As Object = DGV(e.ColumnIndex, e.RowIndex).Value
        Select Case e.ColumnIndex
            Case 1, 2
                ' RX in bytes 4 to 7, TX in 8 to 11: the BCD digits of MHz x 100000, low byte first.
                Dim S As String = Format(Math.Round(Val(V) * 100000), "00000000")
                For i As Integer = 0 To 3
                    WD(e.ColumnIndex * 4 + i, CHdatas) = CByte("&H" & Mid(S, 7 - 2 * i, 2))
                Next
            Case 3, 4
                ' Decode tone in bytes 4 and 5, encode tone in 6 and 7.
                WriteCtcssToTable(e.ColumnIndex * 2 - 2, e.RowIndex, Array.IndexOf(CTCIndex, V))
            Case 5, 7, 8, 9
                ' Flag byte 8: the item index is bit 3 (Column5), 4 (Column7), 1 (Column8) or 0 (Column9).
                Dim Bit As Integer = {3, 0, 4, 1, 0}(e.ColumnIndex - 5)
                Dim Index As Integer = CType(DGV.Columns(e.ColumnIndex), DataGridViewComboBoxColumn).Items.IndexOf(V)
                WD(8, CHdatas + 1) = (WD(8, CHdatas + 1) And Not (1 << Bit)) Or (Index << Bit)
        End Select
    End Sub

    ' A choice in a combo cell is committed at once, so it reaches WD without leaving the cell.
    Private Sub DGV_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DGV.CurrentCellDirtyStateChanged
        If TypeOf DGV.CurrentCell Is DataGridViewComboBoxCell Then DGV.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

End Class
