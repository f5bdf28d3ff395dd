/*
 * Mirrors EntMove; the deltas are ref, so a handler may alter them.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_EntMoveEventHandler(int hEnt, ref double pDX, ref double pDY, ref double pDZ);
}
