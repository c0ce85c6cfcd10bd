/*
 * Delegate signature taking two strings, each marshaled as a COM BSTR, and hidden from COM.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnRaiseEvent2EventHandler([MarshalAs(UnmanagedType.BStr)] string strParam1, [MarshalAs(UnmanagedType.BStr)] string strParam2);
}
