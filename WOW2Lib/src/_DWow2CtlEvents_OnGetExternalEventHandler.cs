/*
 * Handler shape in which the handler can supply an IDispatch object through ref ppDispatch and a
 * result through pRet.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnGetExternalEventHandler([MarshalAs(UnmanagedType.IDispatch)] ref object ppDispatch, ref int pRet);
}
