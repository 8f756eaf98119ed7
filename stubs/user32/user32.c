/* Stand-in for GetAsyncKeyState of user32.dll, a Windows DLL: built as libuser32.so beside
   WorldEditor.exe, where Mono finds it for "user32.dll". A key held on the X display that the
   program uses answers with the high bit set (a negative Short); any other key answers 0. */
#include <X11/Xlib.h>
#include <X11/keysym.h>

static Display *display;

static int Held(KeySym Symbol)
{
    char Keys[32];
    KeyCode Code = XKeysymToKeycode(display, Symbol);
    XQueryKeymap(display, Keys);
    return Code != 0 && (Keys[Code / 8] & (1 << (Code % 8))) != 0;
}

short GetAsyncKeyState(int vKey)
{
    int Down;
    if (display == NULL) display = XOpenDisplay(NULL);
    if (display == NULL) return 0;
    switch (vKey)
    {
        case 18: Down = Held(XK_Alt_L) || Held(XK_Alt_R); break;
        case 37: Down = Held(XK_Left); break;
        case 38: Down = Held(XK_Up); break;
        case 39: Down = Held(XK_Right); break;
        case 40: Down = Held(XK_Down); break;
        case 65: Down = Held(XK_a); break;
        case 68: Down = Held(XK_d); break;
        case 69: Down = Held(XK_e); break;
        case 81: Down = Held(XK_q); break;
        case 83: Down = Held(XK_s); break;
        case 87: Down = Held(XK_w); break;
        case 160: Down = Held(XK_Shift_L); break;
        case 161: Down = Held(XK_Shift_R); break;
        case 162: Down = Held(XK_Control_L); break;
        case 163: Down = Held(XK_Control_R); break;
        default: Down = 0;
    }
    return Down ? (short)0x8000 : 0;
}
