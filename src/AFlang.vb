''' <summary>
''' A language picker dialog keeps the shared LangFlag in step with the list: True for the Chinese
''' entry and False for the English one. Picking an entry updates the flag at once, unless Forminit
''' is set. OK settles the flag again from the list, then runs SelectIni, LangChanged and ReadToLoad
''' in that order before closing. Every way of closing resets the list to LanguageIndex.
''' </summary>
Public Class AFlang
    Private Sub AFlang_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub AFlang_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Activated fires each time the dialog comes forward, so focus returns to the list on
        ' every showing.
        LangSelect.Focus()
    End Sub

    Private Sub AFlang_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Me.Close()
        End If
    End Sub

    Private Sub LangSelect_KeyDown(sender As Object, e As KeyEventArgs) Handles LangSelect.KeyDown
        ' The list normally holds focus, so it needs its own F4 handler.
        If e.KeyCode = Keys.F4 Then
            Me.Close()
        End If
    End Sub

    Private Sub LangSelect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LangSelect.SelectedIndexChanged
        ' While Forminit is True, index changes move only the selection and leave LangFlag alone.
        If Forminit Then Exit Sub

        Select Case LangSelect.SelectedIndex
            Case Language.ChineseL
                LangFlag = True
            Case Language.EnglishL
                LangFlag = False
        End Select
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        ' LangFlag is read again from the list so it matches even when Forminit held back the
        ' change handler. Any other index keeps the current flag.
        If LangSelect.SelectedIndex = Language.ChineseL Then
            LangFlag = True
        Else
            If LangSelect.SelectedIndex = Language.EnglishL Then
                LangFlag = False
            End If
        End If
        ' These three calls run only once LangFlag is settled.
        Call SelectIni()
        LangChanged()
        Call ReadToLoad()
        Me.Close()
    End Sub

    Private Sub BNcancel_Click(sender As Object, e As EventArgs) Handles BNcancel.Click
        Me.Close()
    End Sub

    ' Closing without OK (Cancel, F4, the close box) puts the selection, and so LangFlag, back.
    Private Sub AFlang_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        LangSelect.SelectedIndex = LanguageIndex
    End Sub

End Class
