/*
 * Delegate signature receiving a rectangle by reference, an OLE in-place UI window and a flag, and
 * handing back an int through ref pRet.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnResizeBorderEventHandler([In] ref tagRECT prcBorder, [In, MarshalAs(UnmanagedType.Interface)] IOleInPlaceUIWindow pUIWindow, [In] bool bFrameWindow, [In, Out] ref int pRet);
}
