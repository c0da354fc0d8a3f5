/* Stand-in for Windows' user32.dll: SetWindowPos does nothing and reports success. */
int SetWindowPos(int hWnd, int hWndInsertAfter, int x, int y, int cx, int cy, unsigned int flags)
{
    return 1;
}
