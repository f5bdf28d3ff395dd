/*
 * Mirrors View: window size, drawing bounds and Scale, like Paint without hDrawDC and Mode.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_ViewEventHandler(int WinWidth, int WinHeight, double DwgLeft, double DwgBottom, double DwgRight, double DwgTop, double Scale);
}
