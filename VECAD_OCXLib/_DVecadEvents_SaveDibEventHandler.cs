/*
 * Mirrors SaveDib: a BSTR FileName plus three ref ints the handler may overwrite.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_SaveDibEventHandler([MarshalAs(UnmanagedType.BStr)] string FileName, ref int pFileHdr, ref int pInfo, ref int pBits);
}
