/* Stand-in for the Windows window manager (user32) that SmartSense declares: only the calls its
   jobs reach. There are no Windows windows here, so each does nothing and returns 0. Built to
   libuser32.so beside SmartSense.exe, where Mono looks for "user32". */
long long ShowWindow(long long hwnd, long long nCmdShow) { return 0; }
long long SetParent(long long hWndChild, long long hWndNewParent) { return 0; }
long long SetActiveWindow(long long hwnd) { return 0; }
