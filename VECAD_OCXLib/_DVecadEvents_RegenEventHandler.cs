/*
 * Mirrors Regen: three ints, Step, Percent and Counter.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_RegenEventHandler(int Step, int Percent, int Counter);
}
