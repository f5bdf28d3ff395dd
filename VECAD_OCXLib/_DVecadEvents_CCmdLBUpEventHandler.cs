/*
 * Mirrors CCmdLBUp, the same shape as CCmdLBDown: ID, point, bShift, bCtrl.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CCmdLBUpEventHandler(int ID, double X, double Y, double Z, int bShift, int bCtrl);
}
