''' <summary>
''' A message box form that reports which button was pressed by writing a numeric code to shared
''' variables and then closing. MMsgBox.MsgKey carries state both ways: the caller sets it before
''' the form activates to choose a layout, and each button handler overwrites it with its result.
''' The codes are yes 1, no 2, retry 5 and cancel 0.
''' </summary>
Public Class AFMsg

    Private Sub AFMsg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub AFMsg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Only MsgKey 1 triggers the yes/no setup, which takes the captions from the string table
        ' for the current language; other values keep the designed captions.
        Select Case MMsgBox.MsgKey
            Case Is = 1
                BNyes.Focus()
                BNyes.Text = C3_Setting.LocalizedStrings(1436, C3_Setting.LanguageIndex)
                NoButton.Text = C3_Setting.LocalizedStrings(1437, C3_Setting.LanguageIndex)
        End Select
        System.Windows.Forms.SendKeys.Send("%1")
        ' Clearing MsgKey here means the request is consumed, so the value the caller reads
        ' afterwards comes from a button handler.
        MMsgBox.MsgKey = 0
    End Sub

    Private Sub AFMsg_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Label1.Focus()                    'set focus here before closing.
    End Sub

    Private Sub AFMsg_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed


    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This button writes FormMsgBoxbutton1 instead of FormMsgBoxbuttoncode, along with MsgKey
        ' 1.
        FormMsgBoxbutton1 = 1
        MMsgBox.MsgKey = 1
        Me.Close()
    End Sub

    Private Sub BNyes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BNyes.KeyDown
        ' Reusing the click handlers keeps the codes from the Y and N keys the same as from mouse
        ' clicks.
        Select Case e.KeyCode
            Case Keys.Y
                BNyes_Click(sender, e)
            Case Keys.N
                NoButton_Click(sender, e)
        End Select
    End Sub

    Private Sub BNyes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BNyes.Click
        FormMsgBoxbuttoncode = 1
        MMsgBox.MsgKey = 1
        Me.Close()
    End Sub

    Private Sub NoButton_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NoButton.KeyDown
        If e.KeyCode = Keys.N Then
            NoButton_Click(sender, e)
        End If
    End Sub

    Private Sub NoButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoButton.Click
        FormMsgBoxbuttoncode = 2
        MMsgBox.MsgKey = 2
        Me.Close()
    End Sub

    Private Sub BNcancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BNcancel.Click
        ' Unlike BNcancel4, this sets only the button code and leaves MsgKey unchanged.
        FormMsgBoxbuttoncode = 0
        Me.Close()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub RetryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RetryButton.Click
        FormMsgBoxbuttoncode = 5
        MMsgBox.MsgKey = 5
        Me.Close()
    End Sub

    Private Sub BNcancel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNcancel4.Click
        FormMsgBoxbuttoncode = 0
        MMsgBox.MsgKey = 0
        Me.Close()
    End Sub
End Class
