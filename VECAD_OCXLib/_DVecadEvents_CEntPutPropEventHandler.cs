/*
 * Mirrors CEntPutProp: hEnt, an int PropId and a BSTR-marshaled szValue.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CEntPutPropEventHandler(int hEnt, int PropId, [MarshalAs(UnmanagedType.BStr)] string szValue);
}
