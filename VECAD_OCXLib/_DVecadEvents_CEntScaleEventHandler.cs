/*
 * Mirrors CEntScale: hEnt, the origin x0, y0, z0 and separate X, Y, Z factors.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CEntScaleEventHandler(int hEnt, double x0, double y0, double z0, double ScaleX, double ScaleY, double ScaleZ);
}
