/*
 * Handler shape for a character event, which passes the character as a 16-bit short.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnCharEventHandler(short sChar);
}
