/*
 * Mirrors Engrave: an int Stage, a double Percent and two 2D points.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_EngraveEventHandler(int Stage, double Percent, double x1, double y1, double x2, double y2);
}
