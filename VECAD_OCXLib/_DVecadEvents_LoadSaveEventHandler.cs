/*
 * Mirrors LoadSave: three ints, Mode, Step and Percent.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_LoadSaveEventHandler(int Mode, int Step, int Percent);
}
