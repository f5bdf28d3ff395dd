/*
 * Mirrors KeyDown; bCtrl comes before bShift here, the reverse of CCmdLBDown.
 */
using System;
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_KeyDownEventHandler(int VirtKey, int Flags, int bCtrl, int bShift);
}
