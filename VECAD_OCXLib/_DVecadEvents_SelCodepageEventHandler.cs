/*
 * Mirrors SelCodepage, the only event that takes no parameters.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_SelCodepageEventHandler();
}
