/*
 * Handler shape that receives an IGetDropTargetEventArgs as a COM interface pointer and answers
 * through ref pRet.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnGetDropTargetEventHandler([MarshalAs(UnmanagedType.Interface)] IGetDropTargetEventArgs pGetDropTargetArgs, ref int pRet);
}
