/* Stand-in for the Windows window manager's user32.dll, which Mono on Linux does not have. Pribeza declares and
   calls a few of its functions (edit box of DatePicker, clipboard viewer chain, ListView header and groups, idle
   time, screen keyboard); here there is no Win32 window behind a control, so each one finds no window, sends
   nothing and answers 0/FALSE, as user32 does for a window that isn't there. Built with Pribeza (Pribeza.vbproj) into
   libuser32.so beside the program; Mono finds it for "user32.dll". */
typedef long HANDLE; /* pointer-sized on Linux */

HANDLE SendMessage(HANDLE hwnd, int msg, HANDLE wparam, HANDLE lparam) { return 0; }
HANDLE SendMessageW(HANDLE hwnd, int msg, HANDLE wparam, HANDLE lparam) { return 0; }
int PostMessage(HANDLE hwnd, unsigned msg, HANDLE wparam, HANDLE lparam) { return 0; }
int PostMessageW(HANDLE hwnd, unsigned msg, HANDLE wparam, HANDLE lparam) { return 0; }
HANDLE GetWindow(HANDLE hwnd, unsigned cmd) { return 0; }
HANDLE SetClipboardViewer(HANDLE hwnd) { return 0; }
int ChangeClipboardChain(HANDLE remove, HANDLE next) { return 0; }
int GetWindowRect(HANDLE hwnd, void *rect) { return 0; }
HANDLE WindowFromPoint(long point) { return 0; }
HANDLE SetParent(HANDLE child, HANDLE parent) { return 0; }
int SetWindowLong(HANDLE hwnd, int index, int value) { return 0; }
int SetWindowLongW(HANDLE hwnd, int index, int value) { return 0; }
int MoveWindow(HANDLE hwnd, int x, int y, int w, int h, int repaint) { return 0; }
HANDLE GetFocus(void) { return 0; }
int GetLastInputInfo(void *info) { return 0; }
HANDLE FindWindow(const void *cls, const void *name) { return 0; }
HANDLE FindWindowW(const void *cls, const void *name) { return 0; }
HANDLE GetDesktopWindow(void) { return 0; }
