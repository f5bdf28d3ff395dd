/*
 * Mirrors DrawImage: hDrawDC as an int, a window rectangle, ImgID, and the image's placement and
 * size, all ints.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_DrawImageEventHandler(int hDrawDC, int WinLeft, int WinTop, int WinRight, int WinBottom, int ImgID, int ImgLeft, int ImgBottom, int ImgWidth, int ImgHeight);
}
