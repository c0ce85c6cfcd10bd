/*
 * Delegate signature receiving one integer input; ComVisible(false) hides it from COM.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnWindowSetWidthEventHandler([In] int lWidth);
}
