/* Stand-in for the three Windows screen calls that CreateScreenshot declares from user32 and
   gdi32, which don't exist outside Windows. It copies no pixels: GetDC hands out no device
   context, ReleaseDC and BitBlt do nothing, so the captured bitmap stays blank. Handles are
   32-bit ints, as the program declares them. */

int GetDC(int hwnd)
{
    return 0;
}

int ReleaseDC(int hwnd, int hdc)
{
    return 1;
}

int BitBlt(int hDestDC, int x, int y, int nWidth, int nHeight, int hSrcDC, int xSrc, int ySrc, int dwRop)
{
    return 1;
}
