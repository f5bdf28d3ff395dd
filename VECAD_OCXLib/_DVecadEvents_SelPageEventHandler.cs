/*
 * Mirrors SelPage, which passes one BSTR-marshaled PageName.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_SelPageEventHandler([MarshalAs(UnmanagedType.BStr)] string PageName);
}
