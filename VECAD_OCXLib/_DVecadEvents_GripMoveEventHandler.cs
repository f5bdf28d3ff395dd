/*
 * Mirrors GripMove, which has the same shape as GripDrag, including ref deltas.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_GripMoveEventHandler(int hEnt, int iGrip, ref double pDX, ref double pDY, ref double pDZ);
}
