/* Stand-in for the four user32.dll calls of MdiPrincipal, which Mono on Linux lacks. The window
   styles they read and write and the window move they start have no meaning under X11, so each
   call does nothing and answers as Windows does for a window with no extended style. */
int GetWindowLong(void *hWnd, int nIndex) { return 0; }
int SetWindowLong(void *hWnd, int nIndex, int dwNewLong) { return 0; }
int ReleaseCapture(void) { return 1; }
long SendMessage(void *hWnd, int wMsg, int wParam, int lParam) { return 0; }
