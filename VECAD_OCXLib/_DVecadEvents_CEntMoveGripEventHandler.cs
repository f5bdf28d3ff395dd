/*
 * Mirrors CEntMoveGrip: grip index iGrip with by-value deltas DX, DY, DZ.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CEntMoveGripEventHandler(int hEnt, int iGrip, double DX, double DY, double DZ);
}
