/*
 * Mirrors CmdFinish, which passes only the int Command.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CmdFinishEventHandler(int Command);
}
