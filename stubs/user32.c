/* A plain stand-in for Windows' user32 library, which Mono can't have on Linux: FlashWindow
   alone, built as libuser32.so beside MyBigClock.exe so that Mono loads it for "user32".
   It keeps each window's flash state and prints a line to standard error for each call. */
#include <stdio.h>

#define WINDOWS 64

static void *windows[WINDOWS];
static int flashed[WINDOWS];

int FlashWindow(void *hwnd, int bInvert)
{
    int i, before;

    for (i = 0; i < WINDOWS - 1 && windows[i] != hwnd && windows[i] != NULL; i++)
        ;
    windows[i] = hwnd;
    before = flashed[i];
    flashed[i] = bInvert ? !before : 0;
    fprintf(stderr, "FlashWindow(%p, %d): window %s\n", hwnd, bInvert, flashed[i] ? "flashed" : "normal");
    return before;
}
