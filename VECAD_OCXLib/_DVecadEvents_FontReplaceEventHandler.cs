/*
 * Mirrors FontReplace: a BSTR-marshaled FontName and an int bBigFont flag.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_FontReplaceEventHandler([MarshalAs(UnmanagedType.BStr)] string FontName, int bBigFont);
}
