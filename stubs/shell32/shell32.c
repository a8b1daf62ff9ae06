/*
 * Stand-in for the Windows library shell32, built as libshell32.so for Mono on Linux.
 * It holds only SHAppBarMessage, as Toolbar.vb declares it, for a taskbar that Linux does not have:
 * ABM_SETSTATE keeps the state given in lParam (autohide and always-on-top bits), ABM_GETSTATE
 * returns the state that the last ABM_SETSTATE set, 0 at first. Other messages do nothing and return 0.
 */
#include <stddef.h>
#include <stdint.h>

#define ABM_GETSTATE 0x4
#define ABM_SETSTATE 0xA

/* APPBARDATA as Toolbar.vb lays it out: the window handle and lParam pointer-sized, the rest 32 bits. */
typedef struct {
    int cbSize;
    void *hwnd;
    int uCallbackMessage;
    int uEdge;
    int rc[4];
    intptr_t lParam;
} APPBARDATA;

static int state;

int SHAppBarMessage(int message, APPBARDATA *data)
{
    switch (message) {
    case ABM_GETSTATE:
        return state;
    case ABM_SETSTATE:
        if (data) state = (int)data->lParam;
        return 1;
    default:
        return 0;
    }
}
