/*
 * Handler shape that reports whether the menu bar is shown, as a bool.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnMenuBarEventHandler(bool bMenuBar);
}
