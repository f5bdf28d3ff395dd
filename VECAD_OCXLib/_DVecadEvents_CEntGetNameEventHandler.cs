/*
 * Mirrors CEntGetName, which passes only hEnt and has no output parameter.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CEntGetNameEventHandler(int hEnt);
}
