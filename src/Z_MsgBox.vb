Module MMsgBox
    ''' <summary>
    ''' The kind before AFMsg shows, then the button that closed it: 1 Yes or OK, 2 No, 5 Retry,
    ''' 0 Cancel.
    ''' </summary>
    Public MsgKey As Integer
    Public FormMsgBoxbutton1 As Integer
    Public FormMsgBoxbuttoncode As Integer

    ''' <summary>
    ''' Shows AFMsg modally at W x H with the buttons of kind K: 1 Yes/No, 2 OK, 21 Retry/Cancel.
    ''' </summary>
    Sub FormMsgBox(ByVal Title As String, ByVal K As Integer, ByVal S As String, ByVal W As Integer, ByVal H As Integer)
        With AFMsg
            .Text = Title
            .Label1.Text = S
            .ClientSize = New Size(W, H)
            .Label1.SetBounds(.PictureBox1.Right + 6, 0, W - .PictureBox1.Right - 6, H - 44)
            .PanelMSG3.Visible = False
            Dim Shown() As Button = {}
            For Each B As Button In New Button() {.BNyes, .NoButton, .Button1, .RetryButton, .BNcancel4}
                B.Visible = False
            Next
            Select Case K
                Case 1
                    Shown = {.BNyes, .NoButton}
                Case 2
                    Shown = {.Button1}
                Case 21
                    Shown = {.RetryButton, .BNcancel4}
            End Select
            ' The buttons are centred in one row along the bottom edge.
            Dim X As Integer = (W - Shown.Length * 100 + 12) \ 2
            For Each B As Button In Shown
                B.SetBounds(X, H - 38, 88, 29)
                B.Visible = True
                X += 100
            Next
            .StartPosition = FormStartPosition.CenterScreen
            MsgKey = K
            .ShowDialog()
        End With
    End Sub
End Module
