/* Stand-in for user32.dll (libuser32.so for Mono), which this machine lacks: SendMessageA, the
   only call the lobby makes, does nothing; ShowText1's text box scrolls with the arrow keys. */
int SendMessageA(int hwnd, int message, int wparam, int lparam) { return 0; }
