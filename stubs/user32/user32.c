/* STAND-IN for Windows' user32: this machine has no Windows window manager. Mono loads this
 * library for CSWinAPI.WinApi's DllImports. Every window handle is unknown here, so both calls
 * fail as Windows does for a window it doesn't know, and the preview stays ffmpeg's own window. */
#include <stdint.h>

void *SetParent(void *hWndChild, void *hWndNewParent)
{
    (void)hWndChild;
    (void)hWndNewParent;
    return 0;
}

int32_t MoveWindow(void *hWnd, int32_t X, int32_t Y, int32_t nWidth, int32_t nHeight, int32_t bRepaint)
{
    (void)hWnd; (void)X; (void)Y; (void)nWidth; (void)nHeight; (void)bRepaint;
    return 0;
}
