/* Stand-in for Windows' user32.dll: the two calls the program declares (Tools.SetApplicationAsChild
 * and ReleaseApplicationAsChild). There is no window of another process to re-parent here, so
 * SetParent returns no previous parent (NULL) and ShowWindow reports the window as not shown
 * before (0). Built by build.sh as libuser32.so, the name Mono tries for "user32.dll". */
#include <stddef.h>

void *SetParent(void *hWndChild, void *hWndNewParent)
{
    (void)hWndChild;
    (void)hWndNewParent;
    return NULL;
}

void *ShowWindow(void *hWnd, int nCmdShow)
{
    (void)hWnd;
    (void)nCmdShow;
    return NULL;
}
