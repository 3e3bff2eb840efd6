''' <summary>
''' Runs every Public Sub of the modules whose names end in Tests, one at a time on this STA
''' thread, after the program's main window has started as it does for a user.
''' </summary>
Module TestMain
    Public Failed As New List(Of String)

    <STAThread()>
    Function Main(Args() As String) As Integer
        MainForm.Show()
        Application.DoEvents()
        Dim Passed As Integer, Count As Integer
        For Each T As Type In GetType(TestMain).Assembly.GetTypes()
            If Not T.Name.EndsWith("Tests") Then Continue For
            For Each M In T.GetMethods(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
                If Args.Length > 0 AndAlso Not M.Name.Contains(Args(0)) Then Continue For
                Count += 1
                Try
                    M.Invoke(Nothing, Nothing)
                    Passed += 1
                    Console.WriteLine("PASS " & T.Name & "." & M.Name)
                Catch ex As Exception
                    Dim E As Exception = ex
                    Do While E.InnerException IsNot Nothing
                        E = E.InnerException
                    Loop
                    Console.WriteLine("FAIL " & T.Name & "." & M.Name & ": " & E.Message)
                    Console.WriteLine(E.StackTrace)
                End Try
            Next
        Next
        Console.WriteLine(Passed & " passed, " & (Count - Passed) & " failed")
        Console.Out.Flush()
        ' Ends at once: at shutdown Mono's finalizers of the hidden forms can throw.
        ExitNow(If(Count = Passed, 0, 1))
        Return 1
    End Function

    Declare Sub ExitNow Lib "libc" Alias "_exit" (ByVal Code As Integer)

    Sub Check(Ok As Boolean, What As String)
        If Not Ok Then Throw New Exception(What)
    End Sub

    Sub Same(Expected As Object, Actual As Object, What As String)
        If Not Object.Equals(CStr(Expected), CStr(Actual)) Then
            Throw New Exception(What & ": expected <" & CStr(Expected) & ">, got <" & CStr(Actual) & ">")
        End If
    End Sub

    ''' <summary>
    ''' The text that key K has in the data file Name (English.dat or Chinese.dat).
    ''' </summary>
    Function TextOf(Name As String, K As Integer) As String
        For Each L In IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, Name))
            If L.StartsWith(K & "=") Then Return L.Substring(5)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The channel's RX frequency as the four BCD bytes of a .dat line give it, low byte first.
    ''' </summary>
    Function DatFrequency(Line As String, FirstByte As Integer) As Double
        Dim B() As String = Line.Trim().Split(" "c)
        Return CDbl(B(FirstByte + 3) & B(FirstByte + 2) & B(FirstByte + 1) & B(FirstByte)) / 100000
    End Function
End Module

Module Answers
    Public Shown As String    'what the answered box said

    ''' <summary>
    ''' Once the form that Find returns is visible, runs Act on it: a tick later, when its modal
    ''' loop runs, and once it is activated (the program's forms do their work in Activated) or a
    ''' second has passed. The modal loop keeps the timer ticking. Stopping the timer it returns
    ''' calls it off.
    ''' </summary>
    Function WhenShown(Find As Func(Of Form), Act As Action(Of Form)) As Timer
        Dim T As New Timer With {.Interval = 100}
        Dim Waiting As Form = Find()
        Dim Activated As Boolean = Waiting Is Nothing
        Dim OnActivated As EventHandler = Sub() Activated = True
        If Waiting IsNot Nothing Then AddHandler Waiting.Activated, OnActivated
        Dim Ticks As Integer
        AddHandler T.Tick, Sub()
                               Dim F As Form = Find()
                               If F Is Nothing OrElse Not F.Visible Then Exit Sub
                               Ticks += 1
                               If Ticks < 2 OrElse (Not Activated AndAlso Ticks < 10) Then Exit Sub
                               T.Stop()
                               If Waiting IsNot Nothing Then RemoveHandler Waiting.Activated, OnActivated
                               Act(F)
                           End Sub
        T.Start()
        Return T
    End Function

    ''' <summary>
    ''' Answers the next AFMsg with the button that Pick names.
    ''' </summary>
    Function AnswerMsg(Pick As Func(Of Button)) As Timer
        Return WhenShown(Function() AFMsg, Sub(F)
                                               Shown = AFMsg.Label1.Text
                                               Pick().PerformClick()
                                           End Sub)
    End Function

    ''' <summary>
    ''' Closes the next MsgBox (Mono's MessageBoxForm) and keeps its message.
    ''' </summary>
    Sub AnswerMsgBox()
        WhenShown(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(F) F.GetType().Name = "MessageBoxForm"),
                  Sub(F)
                      Shown = CStr(F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F))
                      F.Close()
                  End Sub)
    End Sub
End Module
