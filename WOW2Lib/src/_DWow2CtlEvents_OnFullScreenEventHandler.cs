/*
 * Handler shape that reports the new full-screen state as a bool.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnFullScreenEventHandler(bool bFullScreen);
}
