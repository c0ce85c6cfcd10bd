/*
 * Handler shape for document completion. It passes pDisp as an IDispatch pointer and the URL as a
 * ref VARIANT.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnDocumentCompleteEventHandler([MarshalAs(UnmanagedType.IDispatch)] object pDisp, [MarshalAs(UnmanagedType.Struct)] ref object pvtURL);
}
