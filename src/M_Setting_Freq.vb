''' <summary>
''' Fills the band combo on AFmodel with VHF or UHF ranges and writes the matching limits into
''' SetRXFQMin and SetRXFQMax at the same indexes, so a selected combo index looks up its limits.
''' NewLoad1 blanks the channel grid.
''' </summary>
Module M_Setting_Freq

    Sub PopulateVhfFrequencies()
        Dim FQset As ComboBox = AFmodel.CBfreq

        FQset.Items.Clear()
        FQset.Items.Add("136 - 150MHz")
        FQset.Items.Add("136 - 174MHz")
        FQset.Items.Add("136 - 174MHz")
        FQset.Items.Add("136 - 223MHz")
        '' **************************************
        SetRXFQMax(0) = 150
        SetRXFQMax(1) = 174
        SetRXFQMax(2) = 174
        SetRXFQMax(3) = 223

        SetRXFQMin(0) = 136
        SetRXFQMin(1) = 136
        SetRXFQMin(2) = 136
        SetRXFQMin(3) = 136

        ' No range is preselected after refilling.
        FQset.SelectedIndex = -1
        FQset = Nothing
    End Sub

    Sub PopulateUhfFrequencies()
        Dim FQset As ComboBox = AFmodel.CBfreq
        FQset.Items.Clear()
        FQset.Items.Add("350 - 370MHz")
        FQset.Items.Add("350 - 390MHz")
        FQset.Items.Add("370 - 390MHz")
        FQset.Items.Add("400 - 420MHz")
        FQset.Items.Add("400 - 470MHz")
        FQset.Items.Add("440 - 480MHz")
        FQset.Items.Add("450 - 470MHz")
        FQset.Items.Add("450 - 490MHz")
        '' **************************************
        SetRXFQMax(0) = 370
        SetRXFQMax(1) = 390
        SetRXFQMax(2) = 390
        SetRXFQMax(3) = 420
        SetRXFQMax(4) = 470
        SetRXFQMax(5) = 480
        SetRXFQMax(6) = 470
        SetRXFQMax(7) = 490

        SetRXFQMin(0) = 350
        SetRXFQMin(1) = 350
        SetRXFQMin(2) = 370
        SetRXFQMin(3) = 400
        SetRXFQMin(4) = 400
        SetRXFQMin(5) = 440
        SetRXFQMin(6) = 450
        SetRXFQMin(7) = 450

        FQset.SelectedIndex = -1
        FQset = Nothing
    End Sub

    Public Sub WBupdata_Freq(ByVal UV As Integer, ByVal K As Integer)
    End Sub

    Public Sub NewLoad1()

        With AFCH
            For Rw As Integer = 0 To .DGV.Rows.Count - 1
                ' Column 0 is skipped, so channel numbers stay while every other cell is cleared.
                For Col As Integer = 1 To .DGV.Columns.Count - 1
                    .DGV(Col, Rw).Value = Nothing    '清除儲存格的值
                Next
            Next
        End With
    End Sub

End Module
