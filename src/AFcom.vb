' Lets the user pick a serial port from COMSelect and applies it to MainForm.SerialPort1 and
' MainForm.StatusLabel4. Each activation calls Get_PortName and then preselects the entry that
' matches the port shown in StatusLabel4. Forminit is raised around that preselection so that
' COMSelect_SelectedIndexChanged returns at once. OK stores the choice and closes the form, while
' Cancel or F4 only closes it.
Option Strict On
Option Explicit On

Public Class AFcom

    Private Sub AFcom_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub COMSelect_KeyDown(sender As Object, e As KeyEventArgs) Handles COMSelect.KeyDown
        If e.KeyCode = Keys.F4 Then Me.Close() '//F4返回主畫面
    End Sub

    Private Sub COMSelect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles COMSelect.SelectedIndexChanged
        If Forminit = True Then Exit Sub
    End Sub

    Private Sub BNok_Click(sender As Object, e As EventArgs) Handles BNok.Click
        Dim L%
        Dim S$
        L = COMSelect.SelectedIndex
        ' With no entry chosen, OK does nothing and the form stays open.
        If L = -1 Then Exit Sub
        Try
            S = COMSelect.Text
            MainForm.SerialPort1.PortName = COMSelect.Text
            MainForm.StatusLabel4.Text = COMSelect.Text
            ' SaveComport keeps the text from the fourth character on, so "COM12" gives
            ' Mid("COM12", 4, 2) = "12".
            SaveComport = Mid(S, 4, Len(S) - 3)
            Language_set2()
            AppendStatusLine(True, "回存Setting.ini , Comport=" & COMSelect.Text, 0, False)
            ' Close is reached only if every step above succeeds; any exception is swallowed and
            ' leaves the form open, with nothing logged.
            Me.Close()
        Catch ex As Exception
        End Try
        Exit Sub
    End Sub

    Private Sub BNcancel_Click(sender As Object, e As EventArgs) Handles BNcancel.Click
        Me.Close()
    End Sub

    Private Sub AFcom_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Get_PortName()
        Dim i%, Reselect%
        ' Runs on every activation and preselects the entry that matches the port shown in StatusLabel4.
        Reselect = COMSelect.Items.Count
        If Reselect > 0 Then
            For i = 0 To Reselect - 1
                If MainForm.StatusLabel4.Text = COMSelect.Items(i).ToString Then
                    ' Setting SelectedIndex from code would fire SelectedIndexChanged, so the flag
                    ' makes that handler exit early.
                    Forminit = True
                    Try
                        COMSelect.SelectedIndex = i
                    Catch ex As Exception
                    End Try
                    Forminit = False
                End If
            Next
        End If
        COMSelect.Focus()
    End Sub

    Private Sub LBcomlist_Click(sender As Object, e As EventArgs) Handles LBcomlist.Click

    End Sub
End Class
