' Declares Win32 window-hook and window-placement functions, and two CBT hook handlers that move a
' window as the system is about to activate it. Each handler reacts only to HCBT_ACTIVATE, where
' wParam holds the handle of the window being activated. It moves that window without resizing it,
' reordering it or activating it. It then removes the hook stored in hHook, so the move happens
' once.
Namespace LandeVel
Module Module1

    Public Declare Function UnhookWindowsHookEx Lib "user32" (ByVal hHook As Long) As Long
    Public Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hwnd As Long, ByVal nIndex As Long) As Long
    Public Declare Function GetCurrentThreadId Lib "kernel32" () As Long
    Public Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExA" (idHook As Long, ByVal lpfn As Long, ByVal hmod As Long, ByVal dwThreadId As Long) As Long
    Public Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Long, ByVal hWndInsertAfter As Long, ByVal x As Long, ByVal y As Long, ByVal cx As Long, ByVal cy As Long, ByVal wFlags As Long) As Long
    Public Declare Function GetWindowRect Lib "user32" (ByVal hwnd As Long, ByRef lpRect As RECT) As Long

    Public Const GWL_HINSTANCE = (-6)
    Public Const SWP_NOSIZE = &H1
    Public Const SWP_NOZORDER = &H4
    Public Const SWP_NOACTIVATE = &H10
    Public Const HCBT_ACTIVATE = 5
    Public Const WH_CBT = 5

    ''' <summary>
    ''' Hook handle shared by both handlers, which pass it to UnhookWindowsHookEx after their single
    ''' move.
    ''' </summary>
    Public hHook As Long

    Public Structure RECT
        Dim Left As Integer
        Dim Top As Integer
        Dim Right As Integer
        Dim Bottom As Integer
    End Structure

    Function WinProc1(ByVal lMsg As Long, ByVal wParam As Long, ByVal lParam As Long) As Long

        If lMsg = HCBT_ACTIVATE Then 'The system is about to activate a window.
            ' Puts the window's top-left corner at screen origin (0, 0).
            SetWindowPos(wParam, 0, 0, 0, 0, 0, SWP_NOSIZE Or SWP_NOZORDER Or SWP_NOACTIVATE) 'now move that window
            UnhookWindowsHookEx(hHook) 'unhook function
        End If

        ' Returns 0 for every message code.
        WinProc1 = 0
    End Function

    Function WinProc2(ByVal lMsg As Long, ByVal wParam As Long, ByVal lParam As Long) As Long

        Dim rectApp As RECT, rectMB As RECT
        Dim xPos&, yPos&

        If lMsg = HCBT_ACTIVATE Then 'The system is about to activate a window.
            ' GetWindowRect gives screen coordinates, so the positions computed below can go
            ' straight to SetWindowPos.
            GetWindowRect(Form1.Handle, rectApp)
            GetWindowRect(wParam, rectMB)
            ' Centres the window over Form1, for example with Form1 at Left 100 and 800 wide and
            ' the window 300 wide, the result is 100 + 400 - 150 = 350.
            xPos = rectApp.Left + (rectApp.Right - rectApp.Left) / 2 - (rectMB.Right - rectMB.Left) / 2
            yPos = rectApp.Top + (rectApp.Bottom - rectApp.Top) / 2 - (rectMB.Bottom - rectMB.Top) / 2
            SetWindowPos(wParam, 0, xPos, yPos, 0, 0, SWP_NOSIZE Or SWP_NOZORDER Or SWP_NOACTIVATE) 'now move that window
            UnhookWindowsHookEx(hHook) 'unhook function
        End If

        WinProc2 = 0
    End Function

End Module
End Namespace
