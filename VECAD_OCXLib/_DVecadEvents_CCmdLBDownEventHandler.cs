/*
 * Mirrors CCmdLBDown: ID, a 3D point, then shift and control flags as ints.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CCmdLBDownEventHandler(int ID, double X, double Y, double Z, int bShift, int bCtrl);
}
