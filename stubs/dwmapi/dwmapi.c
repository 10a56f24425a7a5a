/* Stand-in for the Windows desktop window manager library (dwmapi.dll) that the mini window
 * calls. This system's X display has no compositor, so composition always reads as off and the
 * window stays plain. Built as libdwmapi.so beside Alsazo.exe. */

int DwmIsCompositionEnabled(int *enabled)
{
    *enabled = 0;
    return 0;
}

/* Glass needs composition, which is off here: nothing to extend. */
int DwmExtendFrameIntoClientArea(void *window, const void *margins)
{
    return 0;
}
