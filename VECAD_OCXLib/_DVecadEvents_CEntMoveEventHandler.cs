/*
 * Mirrors CEntMove; its deltas come by value, unlike EntMove's ref deltas.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CEntMoveEventHandler(int hEnt, double DX, double DY, double DZ);
}
