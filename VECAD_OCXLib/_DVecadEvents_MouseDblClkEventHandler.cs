/*
 * Mirrors MouseDblClk: Button, Flags, int window position and double drawing coordinates.
 */
using System;
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_MouseDblClkEventHandler(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg);
}
