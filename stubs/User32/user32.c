/* Stand-in for the one User32.dll call NorneMex makes (clsIdle: GetLastInputInfo), for Mono on Linux/X11.
   The time of the last keyboard/mouse input comes from the X screen-saver extension (XScreenSaverQueryInfo
   gives the ms since the last input on $DISPLAY); dwTime = now - idle, on the clock Mono's Environment.TickCount
   uses (CLOCK_MONOTONIC in ms, like Windows' GetTickCount). Without a display or the extension it fails (returns 0).
   Build: gcc -shared -fPIC -O2 -o libUser32.so user32.c -lXss -lX11   (needs libx11-dev libxss-dev) */
#include <stdint.h>
#include <time.h>
#include <X11/Xlib.h>
#include <X11/extensions/scrnsaver.h>

typedef struct { uint32_t cbSize; uint32_t dwTime; } LASTINPUTINFO;

static Display *display;

int GetLastInputInfo(LASTINPUTINFO *plii)
{
    int event_base, error_base;
    XScreenSaverInfo *info;
    struct timespec ts;
    unsigned long idle;

    if (plii == NULL || plii->cbSize != sizeof(LASTINPUTINFO))
        return 0;
    if (display == NULL && (display = XOpenDisplay(NULL)) == NULL)
        return 0;
    if (!XScreenSaverQueryExtension(display, &event_base, &error_base))
        return 0;
    info = XScreenSaverAllocInfo();
    if (info == NULL)
        return 0;
    if (!XScreenSaverQueryInfo(display, DefaultRootWindow(display), info)) {
        XFree(info);
        return 0;
    }
    idle = info->idle;
    XFree(info);
    clock_gettime(CLOCK_MONOTONIC, &ts);
    plii->dwTime = (uint32_t)((uint64_t)ts.tv_sec * 1000 + ts.tv_nsec / 1000000 - idle);
    return 1;
}
