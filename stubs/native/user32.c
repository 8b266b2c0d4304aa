/* Stand-in for the Windows user32.dll functions that the program declares (window subclassing for the
 * caller-ID and card-terminal messages). There are no Windows window procedures under mono: the
 * calls succeed and report that no previous procedure was set, so no message ever arrives. */
int SetWindowLongA(int hwnd, int index, void *value) { (void)hwnd; (void)index; (void)value; return 0; }
int GetWindowLongA(int hwnd, int index) { (void)hwnd; (void)index; return 0; }
int CallWindowProcA(int proc, int hwnd, int msg, int wparam, int lparam) { (void)proc; (void)hwnd; (void)msg; (void)wparam; (void)lparam; return 0; }
