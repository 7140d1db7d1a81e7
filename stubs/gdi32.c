/* Stand-in for the one call of Windows' gdi32.dll that the program makes: GetDeviceCaps, which
   PrintPage asks for the printer's vertical resolution and the offset of its printable area.
   A printer is a device: this answers a plain 600 dpi printer that can print to the paper's edge. */
#define LOGPIXELSX 88
#define LOGPIXELSY 90
#define PHYSICALOFFSETX 112
#define PHYSICALOFFSETY 113

int GetDeviceCaps(void *hdc, int index)
{
    (void)hdc;
    switch (index) {
    case LOGPIXELSX:
    case LOGPIXELSY:
        return 600;
    case PHYSICALOFFSETX:
    case PHYSICALOFFSETY:
        return 0;
    default:
        return 0;
    }
}
