/*
 * Handler shape for frame window activation. The handler returns its result through ref pRet.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnFrameWindowActivateEventHandler(bool bActivate, ref int pRet);
}
