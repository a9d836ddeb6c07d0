/* Stand-in for the Windows user32.dll calls YASHBox (015_YASH) makes: GetScrollPos and LockWindowUpdate. */
/* Mono's window handles have no Win32 scroll info and Mono repaints on its own: position 0, lock accepted. */
int GetScrollPos(void *hWnd, int nBar) { return 0; }
int LockWindowUpdate(void *hWnd) { return 1; }
