/*
 * Handler shape for a quit notification, with no arguments and no return value.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnQuitEventHandler();
}
