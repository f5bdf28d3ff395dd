/*
 * Handler signature mirroring the Area event: an int step and two doubles.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_AreaEventHandler(int Step, double AreaLast, double AreaTotal);
}
