/*
 * Mirrors CCmdRBDown: ID and a point, without LBDown's modifier flags.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CCmdRBDownEventHandler(int ID, double X, double Y, double Z);
}
