/*
 * Stand-in for Windows' User32 under Mono, built as libUser32.so. It holds only the two calls the
 * program makes when a caption is dragged (frmKalendar, frmKeys): ReleaseCapture and SendMessageA.
 * Handing a drag to the window system is Windows' own work; here both calls do nothing, so that
 * the drag leaves the program running where the window stays.
 */
void ReleaseCapture(void)
{
}

int SendMessageA(int hwnd, int wMsg, int wParam, int *lParam)
{
    return 0;
}
