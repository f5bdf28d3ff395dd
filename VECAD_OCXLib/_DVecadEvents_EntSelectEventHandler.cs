/*
 * Mirrors EntSelect: hEnt plus bSelect and bFinal flags passed as ints.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_EntSelectEventHandler(int hEnt, int bSelect, int bFinal);
}
