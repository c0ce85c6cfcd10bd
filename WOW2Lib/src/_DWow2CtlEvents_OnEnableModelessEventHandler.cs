/*
 * Handler shape for enabling or disabling modeless UI. The handler answers through ref pRet.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnEnableModelessEventHandler(bool bEnable, ref int pRet);
}
