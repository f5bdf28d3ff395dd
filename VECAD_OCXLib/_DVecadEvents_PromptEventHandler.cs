/*
 * Mirrors Prompt, which passes one BSTR-marshaled Text string.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    [ComVisible(false)]
    public delegate void _DVecadEvents_PromptEventHandler([MarshalAs(UnmanagedType.BStr)] string Text);
}
