/*
 * Mirrors CmdLBDown; pX, pY and pZ are ref, so a handler's changes reach the caller.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CmdLBDownEventHandler(int Command, int Step, ref double pX, ref double pY, ref double pZ);
}
