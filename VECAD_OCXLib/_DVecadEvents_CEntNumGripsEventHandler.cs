/*
 * Mirrors CEntNumGrips; the handler returns a value through ref pNum.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CEntNumGripsEventHandler(int hEnt, ref int pNum);
}
