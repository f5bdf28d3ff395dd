/*
 * Mirrors Paint: hDrawDC as an int, Mode, window size, drawing bounds and Scale, all by value.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_PaintEventHandler(int hDrawDC, int Mode, int WinWidth, int WinHeight, double DwgLeft, double DwgBottom, double DwgRight, double DwgTop, double Scale);
}
