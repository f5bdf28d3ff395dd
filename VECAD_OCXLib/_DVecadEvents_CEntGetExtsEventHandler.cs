/*
 * Mirrors CEntGetExts; the six ref doubles let a handler return minimum and maximum extents.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CEntGetExtsEventHandler(int hEnt, ref double pXmin, ref double pYmin, ref double pZmin, ref double pXmax, ref double pYmax, ref double pZmax);
}
