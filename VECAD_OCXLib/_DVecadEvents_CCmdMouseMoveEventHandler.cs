/*
 * Mirrors CCmdMouseMove: an int ID plus X, Y, Z by value.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CCmdMouseMoveEventHandler(int ID, double X, double Y, double Z);
}
