/*
 * Mirrors CCmdPutValue; szValue is marshaled as a BSTR and bDefault as an int.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_CCmdPutValueEventHandler(int ID, [MarshalAs(UnmanagedType.BStr)] string szValue, int bDefault);
}
