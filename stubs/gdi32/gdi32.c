/* Stand-in for the BitBlt of GDI32.DLL, a Windows DLL that can't be had under Mono.
 * NumberLed.OnPaintBackground calls it with BackTransparent on to copy the paint surface
 * into its static buffer. This one copies nothing and returns 0 (FALSE), the failed copy
 * that the control already tolerates. Built as libGDI32.DLL.so beside the assembly, where
 * Mono's DllImport finds it for "GDI32.DLL". */
#include <stdint.h>

int BitBlt(void *hdcDest, int nXDest, int nYDest, int nWidth, int nHeight,
           void *hdcSrc, int nXSrc, int nYSrc, int32_t dwRop)
{
    (void)hdcDest; (void)nXDest; (void)nYDest; (void)nWidth; (void)nHeight;
    (void)hdcSrc; (void)nXSrc; (void)nYSrc; (void)dwRop;
    return 0;
}
