/*
 * Handler shape for opening a new window. Through ref, the handler can supply an IDispatch and set
 * pbCancel. The int flags, the URL and its context arrive as BSTR strings.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnNewWindow3EventHandler([MarshalAs(UnmanagedType.IDispatch)] ref object ppDisp, ref bool pbCancel, int nFlags, [MarshalAs(UnmanagedType.BStr)] string bstrUrlContext, [MarshalAs(UnmanagedType.BStr)] string bstrUrl);
}
