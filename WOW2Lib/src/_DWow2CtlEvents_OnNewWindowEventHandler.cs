/*
 * Handler shape for opening a new window. The handler can supply an IDispatch through ref ppDisp
 * and cancel through ref pbCancel.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnNewWindowEventHandler([MarshalAs(UnmanagedType.IDispatch)] ref object ppDisp, ref bool pbCancel);
}
