/*
 * Mirrors CCmdRedraw, whose ID is a short, unlike the other CCmd events.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CCmdRedrawEventHandler(short ID);
}
