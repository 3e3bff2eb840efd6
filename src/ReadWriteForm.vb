' A dialog whose caption picks the operation: text 1132 reads through ReadFromWT, and text 1133
' writes through WriteFromWT. Both buttons stay disabled while the operation runs. The operation
' repeats until MsgKey is 0 or 1, and the dialog then closes.
Option Strict On
Option Explicit On

Public Class ReadWriteForm

    Private Sub ReadWriteForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ReadWriteForm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Re-placed 100 pixels right of and below MainForm's corner on every activation.
        Me.Location = New Point(MainForm.Location.X + 100, MainForm.Location.Y + 100)
        BNok.Enabled = True
        BNcancel.Enabled = True
        PG.Value = 0
        If Me.Text = LangStr(1132) Then

        End If
        If Me.Text = LangStr(1133) Then

        End If
        BNok.Focus()
    End Sub


    Private Sub ReadWriteForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then Me.Close()
    End Sub
    Private Sub BNok_Click(sender As Object, e As EventArgs) Handles BNok.Click
        Try
            ' Selects the first grid cell before the transfer; a failure, such as an empty grid,
            ' is ignored.
            AFCH.DGV.Rows(0).Cells(0).Selected = True
        Catch ex As Exception

        End Try
        BNok.Enabled = False
        BNcancel.Enabled = False

        Try

            Select Case Me.Text
                ' The caption is compared with the strings for the current language, so it must
                ' have been set from the same LanguageIndex.
                Case LocalizedStrings(1132, LanguageIndex)
                    Do
                        ' MsgKey is reset to 9 before each attempt, so the loop ends only when the
                        ' call or code it reaches leaves MsgKey at 0 or 1.
                        MsgKey = 9
                        BNok.Enabled = False
                        BNcancel.Enabled = False
                        If ReadFromWT() Then
                            ReadToLoad()
                            ' A successful read also calls AFfunction_Asetup; the write branch
                            ' calls only ReadToLoad.
                            AFfunction_Asetup()
                        End If
                    Loop Until MsgKey = 0 Or MsgKey = 1
                Case LocalizedStrings(1133, LanguageIndex)
                    Do
                        MsgKey = 9
                        BNok.Enabled = False
                        BNcancel.Enabled = False
                        If WriteFromWT() Then
                            ReadToLoad()
                        End If
                    Loop Until MsgKey = 0 Or MsgKey = 1
                Case Else

            End Select

        Catch ex As Exception

        End Try

        BNok.Enabled = True
        BNcancel.Enabled = True
        Forminit = False
        ' If an exception ends the transfer with MsgKey at another value, the dialog stays open
        ' with both buttons enabled again.
        If MsgKey = 1 Or MsgKey = 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub BNcancel_Click(sender As Object, e As EventArgs) Handles BNcancel.Click
        Me.Close()
    End Sub

End Class
