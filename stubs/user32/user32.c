/* Stand-in for the Windows user32.dll, which Mono looks for as libuser32.so beside the exe.
 * Only the functions the program declares. There is no caret to hide and no message-box
 * dialog to hook here, so no hook is ever set. */
#include <stddef.h>

int HideCaret(void *hWnd) { return 1; }

void *SetWindowsHookEx(int idHook, void *lpfn, void *hInstance, int threadId) { return NULL; }

int UnhookWindowsHookEx(void *hhk) { return 0; }

void *CallNextHookEx(void *hhk, int nCode, void *wParam, void *lParam) { return NULL; }

int SetDlgItemText(void *hDlg, int nIDDlgItem, const char *lpString) { return 0; }
