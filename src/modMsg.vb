' Win32 window-subclassing support. It declares the calls that replace and invoke window
' procedures, and a procedure that passes each message to the main MDI form's WindowProc. Option
' Strict Off lets the Control returned by FromHandle go into a frmMainMDI field without a cast.
Option Strict Off
Option Explicit On
Module modMsg
    ''' <summary>
    ''' Index that makes SetWindowLong and GetWindowLong address the window procedure.
    ''' </summary>
    Public Const GWL_WNDPROC As Short = (-4)
    Public Const GWL_USERDATA As Short = (-21)
    Public Delegate Function WindowProcDelegate(ByVal hwnd As Integer, ByVal uMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByRef pDest As IntPtr, ByRef pSrc As IntPtr, ByVal ByteLen As Integer)
    Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As WindowProcDelegate) As Integer
    Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer) As Integer
    Declare Function CallWindowProc Lib "user32" Alias "CallWindowProcA" (ByVal lpPrevWndFunc As Integer, ByVal hWnd As Integer, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Private mainForm As frmMainMDI
    Private ptrObject As Integer

    ''' <summary>
    ''' Matches the WindowProcDelegate signature. If the handle maps to no form, or WindowProc
    ''' throws, the message box shows and the function returns 0.
    ''' </summary>
    Public Function SubWndProc(ByVal hWnd As Integer, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Try
            mainForm = System.Windows.Forms.Control.FromHandle(hWnd)
            SubWndProc = mainForm.WindowProc(hWnd, Msg, wParam, lParam)
        Catch x As Exception
            MsgBox(x.Message & vbCrLf & x.StackTrace)
        End Try
    End Function
End Module
