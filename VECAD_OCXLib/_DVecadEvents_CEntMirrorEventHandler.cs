/*
 * Mirrors CEntMirror: hEnt, the doubles A1 and B1, and an int Plane.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CEntMirrorEventHandler(int hEnt, double A1, double B1, int Plane);
}
