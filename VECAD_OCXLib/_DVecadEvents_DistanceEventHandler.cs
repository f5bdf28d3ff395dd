/*
 * Mirrors Distance: an int Step, SumDist, Dist, then two 3D endpoints, all passed by value.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_DistanceEventHandler(int Step, double SumDist, double Dist, double x1, double y1, double z1, double x2, double y2, double z2);
}
