/*
 * Delegate signature taking an IDispatch object and two further objects marshaled as VARIANTs
 * through UnmanagedType.Struct, hidden from COM.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnRaiseEventEventHandler([MarshalAs(UnmanagedType.IDispatch)] object pHtmlObj, [MarshalAs(UnmanagedType.Struct)] object vtParam1, [MarshalAs(UnmanagedType.Struct)] object vtParam2);
}
