Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices

''' <summary>
''' A low-level keyboard hook: while the machine is locked (vgBloqueada) it swallows the keys that
''' leave the window (Alt+Tab, Alt+Esc, Ctrl+Esc and the Windows keys); every other key goes on.
''' </summary>
Module Keyboard

    Private Const WH_KEYBOARD_LL As Integer = 13
    Private Const HC_ACTION As Integer = 0
    Private Const LLKHF_ALTDOWN As Integer = &H20

    <StructLayout(LayoutKind.Sequential)> _
    Private Structure KBDLLHOOKSTRUCT
        Public vkCode As Integer
        Public scanCode As Integer
        Public flags As Integer
        Public time As Integer
        Public dwExtraInfo As IntPtr
    End Structure

    Private Delegate Function LowLevelKeyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr

    Private Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExA" (ByVal idHook As Integer, ByVal lpfn As LowLevelKeyboardProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As IntPtr
    Private Declare Function CallNextHookEx Lib "user32" (ByVal hhk As IntPtr, ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr
    Private Declare Function UnhookWindowsHookEx Lib "user32" (ByVal hhk As IntPtr) As Integer

    ' The delegate is kept here so the collector does not take it while the hook is set.
    Private vlProcedimiento As LowLevelKeyboardProc = AddressOf Procesa
    Private vlHook As IntPtr = IntPtr.Zero

    Public Sub HookKeyboard()
        vlHook = SetWindowsHookEx(WH_KEYBOARD_LL, vlProcedimiento, Marshal.GetHINSTANCE(GetType(Keyboard).Module), 0)
    End Sub

    Public Sub UnhookKeyboard()
        If vlHook <> IntPtr.Zero Then UnhookWindowsHookEx(vlHook)
        vlHook = IntPtr.Zero
    End Sub

    ''' <summary>True for the keys that leave the locked window.</summary>
    Public Function TeclaBloqueada(ByVal prtTecla As Keys, ByVal prtAlt As Boolean, ByVal prtCtrl As Boolean) As Boolean
        Select Case prtTecla
            Case Keys.Tab
                Return prtAlt
            Case Keys.Escape
                Return prtAlt OrElse prtCtrl
            Case Keys.LWin, Keys.RWin
                Return True
        End Select
        Return False
    End Function

    Private Function Procesa(ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr
        If nCode = HC_ACTION AndAlso vgBloqueada AndAlso _
           TeclaBloqueada(CType(lParam.vkCode, Keys), (lParam.flags And LLKHF_ALTDOWN) <> 0, (Control.ModifierKeys And Keys.Control) = Keys.Control) Then
            Return New IntPtr(1)
        End If
        Return CallNextHookEx(vlHook, nCode, wParam, lParam)
    End Function

End Module
