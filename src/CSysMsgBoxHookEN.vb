' Relabels the standard message box buttons with English captions by briefly hooking window
' activation on the calling thread. HookDialog installs a CBT hook whose callback, DialogHookProc,
' waits for the first window activation. It then writes fixed English captions into the controls
' with IDs 1 to 7 and removes the hook. HookDialog must therefore run on the same thread just
' before the message box is shown. The hook handle and the delegate are kept in fields used by all
' three methods.
Imports System.Runtime.InteropServices

Public Class CSysMsgBoxHookEN
	''' <summary>
	''' The hook type and the activate code share the value 5 but are separate codes: one is passed
	''' to SetWindowsHookEx, the other arrives as nCode.
	''' </summary>
	Private Const WH_CBT As Long = 5
	Private Const HCBT_ACTIVATE As Long = 5

	''' <summary>
	''' These are the standard dialog command IDs; a box shows only some of them, so SetDlgItemText
	''' simply fails for the others.
	''' </summary>
	Private Const ID_BUT_OK As Integer = 1
	Private Const ID_BUT_CANCEL As Integer = 2
	Private Const ID_BUT_ABORT As Integer = 3
	Private Const ID_BUT_RETRY As Integer = 4
	Private Const ID_BUT_IGNORE As Integer = 5
	Private Const ID_BUT_YES As Integer = 6
	Private Const ID_BUT_NO As Integer = 7

	Private Const BUT_OK As String = "OK"
	Private Const BUT_CANCEL As String = "CANCEL"
	Private Const BUT_ABORT As String = "ABORT"
	Private Const BUT_RETRY As String = "RETRY"
	Private Const BUT_IGNORE As String = "IGNORE"
	Private Const BUT_YES As String = "YES"
	Private Const BUT_NO As String = "NO"

	Private _hook As IntPtr
	' Holds the callback for as long as the hook may call it, so the collector does not free it.
	Private _proc As HookProc

	<DllImport("user32.dll", EntryPoint:="SetWindowsHookEx", CharSet:=CharSet.Auto)>
	Private Shared Function SetWindowsHookEx(ByVal idHook As Integer, ByVal lpfn As HookProc, ByVal hInstance As IntPtr, ByVal threadId As Integer) As IntPtr
	End Function

	<DllImport("user32.dll", EntryPoint:="UnhookWindowsHookEx")>
	Private Shared Function UnhookWindowsHookEx(ByVal idHook As IntPtr) As Integer
	End Function

	<DllImport("user32.dll", EntryPoint:="CallNextHookEx")>
	Private Shared Function CallNextHookEx(ByVal idHook As IntPtr, ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
	End Function

	<DllImport("user32.dll", EntryPoint:="SetDlgItemText")>
	Private Shared Function SetDlgItemText(ByVal hWnd As IntPtr, ByVal nIDDlgItem As Integer, ByVal lpString As String) As Boolean
	End Function

	Public Sub HookDialog()
		' Removes any earlier hook first, so repeated calls do not stack hooks.
		UnHookDialog()
		_proc = AddressOf DialogHookProc
		' A zero module handle with the current thread ID makes the hook thread-local.
		_hook = SetWindowsHookEx(WH_CBT, _proc, IntPtr.Zero, AppDomain.GetCurrentThreadId)
	End Sub

	Public Sub UnHookDialog()
		If Not _hook.Equals(IntPtr.Zero) Then
			UnhookWindowsHookEx(_hook)
		End If
	End Sub

	Private Delegate Function HookProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

	Private Function DialogHookProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
		' Negative codes must be passed on untouched, as the hook contract requires.
		If nCode < 0 Then
			Return CallNextHookEx(_hook, nCode, wParam, lParam)
		End If

		' Notification that a window is about to be activated
		' Window handle is wParam
		If nCode = HCBT_ACTIVATE Then
			SetDlgItemText(wParam, ID_BUT_OK, BUT_OK)
			SetDlgItemText(wParam, ID_BUT_CANCEL, BUT_CANCEL)
			SetDlgItemText(wParam, ID_BUT_ABORT, BUT_ABORT)
			SetDlgItemText(wParam, ID_BUT_RETRY, BUT_RETRY)
			SetDlgItemText(wParam, ID_BUT_IGNORE, BUT_IGNORE)
			SetDlgItemText(wParam, ID_BUT_YES, BUT_YES)
			SetDlgItemText(wParam, ID_BUT_NO, BUT_NO)
			' Unhooks after the first activation so later windows keep their own captions.
			UnhookWindowsHookEx(_hook)
		End If
		Return CallNextHookEx(_hook, nCode, wParam, lParam)
	End Function
End Class
