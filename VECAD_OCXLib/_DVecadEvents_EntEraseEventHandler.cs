/*
 * Mirrors EntErase, which passes only the handle hEnt.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_EntEraseEventHandler(int hEnt);
}
