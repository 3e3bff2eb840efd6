''' <summary>
''' A dialog chooses the frequency band (CBmodel) and the position within it (CBfreq), writing the
''' choices straight into the shared FreqBand and BandP. Load saves both values, and Cancel writes
''' them back. CBfreq_Updata refills CBfreq with the list for whichever band is given.
''' </summary>
Public Class AFmodel
    Private OldFreqBand, OldBandP As Integer    'FreqBand and BandP as the dialog opened
    Private Sub AFmodel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OldFreqBand = FreqBand : OldBandP = BandP

        ' On the first opening the list has no selection. Forminit stops the forced index 0 from
        ' reaching the change handler, so FreqBand is not set here, but CBfreq is still filled for
        ' entry 0.
        If CBmodel.SelectedIndex = -1 Then
            Forminit = True
            CBmodel.SelectedIndex = 0
            Call CBfreq_Updata(CBmodel.SelectedIndex)
            Forminit = False
        Else
            Call CBfreq_Updata(CBmodel.SelectedIndex)
        End If
        OkButton.Focus()
    End Sub

    Private Sub CBmodel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBmodel.SelectedIndexChanged
        If Forminit Then Exit Sub
        ' FreqBand takes the list index as it stands, so the CBmodel order must match the
        ' FreqBandSeries values.
        FreqBand = CBmodel.SelectedIndex
        Call CBfreq_Updata(FreqBand)
    End Sub

    Private Sub CBfreq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBfreq.SelectedIndexChanged
        If Forminit Then Exit Sub
        ' BandP is an index into the CBfreq list of the current band. Changing band does not reset
        ' it here.
        BandP = CBfreq.SelectedIndex

    End Sub

    Public Sub CBfreq_Updata(K As Integer)

        ' A K that is neither UHF nor VHF leaves CBfreq as it is.
        Select Case K
            Case FreqBandSeries.UHF
                PopulateUhfFrequencies()
            Case FreqBandSeries.VHF
                PopulateVhfFrequencies()
        End Select

    End Sub

    ''' <summary>
    ''' Change handlers already wrote FreqBand and BandP; OK keeps them, Cancel puts the old ones back.
    ''' </summary>
    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub BNcancel_Click(sender As Object, e As EventArgs) Handles BNcancel.Click
        FreqBand = OldFreqBand : BandP = OldBandP
        Me.Close()
    End Sub

    Private Sub AFmodel_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F4 closes without restoring, so like OK it keeps the changes.
        If e.KeyCode = Keys.F4 Then
            Me.Close()
        End If
    End Sub
End Class
