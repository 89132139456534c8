/* Stands in for the user32.dll entry points the program declares (ReleaseCapture, SendMessageA):
 * Mono lacks ReleaseCapture, so a click on a borderless form's background ended the program.
 * Mapped by <dllmap dll="user32" target="libuser32stub.so"/> in GalnoZo.exe.config / JaldaNor.exe.config.
 * Both do nothing, so the project's drag handlers run unchanged (the window does not move). */
long long ReleaseCapture(void) { return 0; }
int SendMessageA(int hwnd, int msg, int wParam, int lParam) { (void)hwnd; (void)msg; (void)wParam; (void)lParam; return 0; }
