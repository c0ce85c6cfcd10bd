/*
 * Handler shape for a navigation error. It passes pDisp as IDispatch, then the URL, target frame
 * name and status code as ref VARIANTs, then a ref pbCancel that the handler can set.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnNavigateErrorEventHandler([MarshalAs(UnmanagedType.IDispatch)] object pDisp, [MarshalAs(UnmanagedType.Struct)] ref object pvtURL, [MarshalAs(UnmanagedType.Struct)] ref object pvtTargetFrameName, [MarshalAs(UnmanagedType.Struct)] ref object pvtStatusCode, ref bool pbCancel);
}
