/*
 * Mirrors CEntGetGrip; the handler writes grip iGrip's coordinates into the ref doubles.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CEntGetGripEventHandler(int hEnt, int iGrip, ref double pX, ref double pY, ref double pZ);
}
