/*
 * Handler shape for document window activation. The handler returns its result to the caller
 * through ref pRet.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnDocWindowActivateEventHandler(bool bActivate, ref int pRet);
}
