/*
 * Delegate signature with a child-window flag and a ref bool the handler may set, which the caller
 * reads back after the call.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnWindowClosingEventHandler([In] bool bIsChildWindow, [In, Out] ref bool pbCancel);
}
