/*
 * Stand-in for Windows' user32.dll, for the program's `Declare ... Lib "user32"` lines under Mono on Linux.
 * Built as libuser32.so (Mono finds it through LD_LIBRARY_PATH) with the three functions Form1 declares:
 * - GetAsyncKeyState: asks the X server which keys are down now (XQueryKeymap), for the keys the code asks about;
 * - SendMessageA: Form1 asks the command box for EM_GETFIRSTVISIBLELINE and EM_LINEINDEX; the box's text lives in
 *   Mono, not behind the handle, so every message answers 0 (the first line, its first character);
 * - LockWindowUpdate: Mono's controls have no native redraw to hold back; it answers success.
 */
#include <X11/Xlib.h>
#include <X11/keysym.h>

#define VK_UP 0x26
#define VK_DOWN 0x28

static Display *display;

short GetAsyncKeyState(int vKey)
{
    KeySym sym;
    switch (vKey) {
    case VK_UP: sym = XK_Up; break;
    case VK_DOWN: sym = XK_Down; break;
    default: return 0;
    }
    if (!display && !(display = XOpenDisplay(NULL)))
        return 0;
    char keys[32];
    XQueryKeymap(display, keys);
    KeyCode code = XKeysymToKeycode(display, sym);
    /* The high bit set means the key is down now, as in Windows. */
    return (keys[code / 8] & (1 << (code % 8))) ? (short)0x8000 : 0;
}

int SendMessageA(int hWnd, int wMsg, int wParam, int lParam)
{
    return 0;
}

int LockWindowUpdate(int hWndLock)
{
    return 1;
}
