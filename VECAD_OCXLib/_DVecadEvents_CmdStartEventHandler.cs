/*
 * Mirrors CmdStart: an int Command and an int nSteps.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CmdStartEventHandler(int Command, int nSteps);
}
