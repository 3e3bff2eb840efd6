Public Class AFdebug

    ''' <summary>
    ''' Resets the form the same way as on load, emptying the run log list and the status text.
    ''' </summary>
    Private Sub BNclear_Click(sender As Object, e As EventArgs) Handles BNclear.Click
        RunInformationLB.Items.Clear()
        Status.Text = ""
    End Sub

    Private Sub AFdebug_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RunInformationLB.Items.Clear()
        Status.Text = ""
    End Sub

    ''' <summary>
    ''' Keeps the list 50 pixels narrower than the form; for example, a form width of 800 gives a
    ''' list width of 750.
    ''' </summary>
    Private Sub AFdebug_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        RunInformationLB.Width = Me.Width - 50
    End Sub

    ''' <summary>
    ''' Calls CTCSS_Init0 first, then DCS_init with the current CTCIndex, then CTCSS_str_D0D1 on
    ''' AppState.ToneN.
    ''' </summary>
    Private Sub BNctcToD0D1_Click(sender As Object, e As EventArgs) Handles BNctcToD0D1.Click
        CtcssTables.CTCSS_Init0()
        CtcssTables.DCS_init(CtcssTables.CTCIndex, 43, "")
        CtcssTables.CTCSS_str_D0D1(AppState.ToneN)
    End Sub

    ''' <summary>
    ''' Runs the same three calls as the D0D1 button, then adds a CTCVVtoindex call.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CtcssTables.CTCSS_Init0()
        CtcssTables.DCS_init(CtcssTables.CTCIndex, 43, "")
        CtcssTables.CTCSS_str_D0D1(AppState.ToneN)
        CtcssTables.CTCVVtoindex()

    End Sub
End Class
