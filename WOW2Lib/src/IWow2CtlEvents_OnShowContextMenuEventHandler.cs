/*
 * Delegate signature with an ID, two coordinates and a ref int the handler may set for the caller.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnShowContextMenuEventHandler([In] uint dwID, [In] int lx, [In] int ly, [In, Out] ref int pRet);
}
