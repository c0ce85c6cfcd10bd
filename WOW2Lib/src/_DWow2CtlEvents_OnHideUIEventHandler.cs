/*
 * Handler shape for hiding UI, whose only argument is the ref pRet result.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnHideUIEventHandler(ref int pRet);
}
