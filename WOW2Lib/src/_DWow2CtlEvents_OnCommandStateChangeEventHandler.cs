/*
 * Handler shape that reports an int command identifier together with whether that command is
 * enabled.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnCommandStateChangeEventHandler(int lCommand, bool bEnable);
}
