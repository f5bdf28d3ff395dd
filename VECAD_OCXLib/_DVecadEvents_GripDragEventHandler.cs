/*
 * Mirrors GripDrag; the handler can adjust the ref deltas.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_GripDragEventHandler(int hEnt, int iGrip, ref double pDX, ref double pDY, ref double pDZ);
}
