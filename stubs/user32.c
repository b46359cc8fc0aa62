/* Stand-in for Windows' user32.dll, which can't be had here: the one member the program
   calls, mouse_event, moving the X pointer through the XTest extension.
   Build: gcc -shared -fPIC -o libuser32.so user32.c -lX11 -lXtst */
#include <stdint.h>
#include <X11/Xlib.h>
#include <X11/extensions/XTest.h>

#define MOUSEEVENTF_MOVE 0x1

/* The Declare passes four VB Integer (DWORD, 32-bit) values and an IntPtr (ULONG_PTR). */
void mouse_event(int dwFlags, int dx, int dy, int cButtons, intptr_t dwExtraInfo)
{
    Display *display;
    if (!(dwFlags & MOUSEEVENTF_MOVE) || !(display = XOpenDisplay(NULL)))
        return;
    XTestFakeRelativeMotionEvent(display, dx, dy, CurrentTime);
    XCloseDisplay(display);
}
