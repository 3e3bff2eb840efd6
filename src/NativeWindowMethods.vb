''' <summary>
''' Centres a message box over the main form by hooking the window activation that MsgBox causes.
''' ShowCenteredMsgBox installs a CBT hook for the calling thread and keeps its handle in hHook,
''' then shows the box. The first activation notification reaches CenterMsgBoxProc, which moves the
''' window being activated and removes the hook using that same hHook.
''' </summary>
Module NativeWindowMethods
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Public Declare Function UnhookWindowsHookEx Lib "user32" (ByVal hHook As Integer) As Integer
    Public Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    Public Declare Function GetCurrentThreadId Lib "kernel32" () As Integer

    Public Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExA" (ByVal idHook As Integer, ByVal lpfn As CBTProc, ByVal hmod As Integer, ByVal dwThreadId As Integer) As Integer
    Public Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Public Declare Function GetWindowRect Lib "user32" (ByVal hwnd As Integer, ByRef lpRect As RECT) As Integer

    Public Const GWL_HINSTANCE = (-6)
    Public Const SWP_NOSIZE = &H1
    Public Const SWP_NOZORDER = &H4
    Public Const SWP_NOACTIVATE = &H10
    Public Const HCBT_ACTIVATE = 5
    Public Const WhCbt = 5

    Public Structure RECT
        Dim Left As Integer
        Dim Top As Integer
        Dim Right As Integer
        Dim Bottom As Integer
    End Structure

    Public Delegate Function CBTProc(ByVal lMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public hHook As Integer
    Private HookProc As CBTProc = AddressOf CenterMsgBoxProc    'kept here so the collector leaves the hook's delegate alive

    ''' <summary>
    ''' Notifications other than activation fall through, so the hook stays in place until the box
    ''' activates. For an activation, wParam is the handle of the window being activated.
    ''' </summary>
    Public Function CenterMsgBoxProc(ByVal lMsg As Integer, wParam As Integer, lParam As Integer) As Integer
        Dim rcMsgBox As RECT
        Dim rcThis As RECT
        Dim hwndMsgBox As Integer, X As Integer, Y As Integer
        hwndMsgBox = FindWindow(vbNullString, MainForm.Text)
        If lMsg = HCBT_ACTIVATE Then
            Call GetWindowRect(MainForm.Handle, rcThis)
            Call GetWindowRect(wParam, rcMsgBox)
            ' The box's left edge is the form's centre minus half the box's width. A form from 100
            ' to 500 with a 200-wide box gives 100 + 200 - 100 = 200. The "/" division is floating
            ' point and is rounded when stored in an Integer.
            X = (rcThis.Left + (rcThis.Right - rcThis.Left) / 2) - ((rcMsgBox.Right - rcMsgBox.Left) / 2)
            Y = (rcThis.Top + (rcThis.Bottom - rcThis.Top) / 2) - ((rcMsgBox.Bottom - rcMsgBox.Top) / 2)
            ' The flags apply only the new position, so the 0, 0 size arguments are ignored.
            Call SetWindowPos(wParam, 0, X, Y, 0, 0, SWP_NOSIZE + SWP_NOZORDER + SWP_NOACTIVATE)
            Call UnhookWindowsHookEx(hHook)
        End If
        ' Returning 0 lets the activation go ahead.
        CenterMsgBoxProc = 0
    End Function

    Public Function ShowCenteredMsgBox(sA As String, B As Integer) As Integer
        Dim hMod As Integer, dwThreadID As Integer
        hMod = GetWindowLong(MainForm.Handle, GWL_HINSTANCE)
        dwThreadID = GetCurrentThreadId()
        ' The hook must be in place on this thread before MsgBox creates its window. hHook is kept
        ' so CenterMsgBoxProc can remove it.
        hHook = SetWindowsHookEx(WhCbt, HookProc, hMod, dwThreadID)
        ShowCenteredMsgBox = MsgBox(sA, B)
    End Function

End Module
