/*
 * Handler shape for navigation completion. It passes pDisp as an IDispatch pointer and the URL as
 * a ref VARIANT.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnNavigateCompleteEventHandler([MarshalAs(UnmanagedType.IDispatch)] object pDisp, [MarshalAs(UnmanagedType.Struct)] ref object pvtURL);
}
