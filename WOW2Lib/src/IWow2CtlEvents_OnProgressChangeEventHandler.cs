/*
 * Delegate signature receiving a progress value and its maximum as integers, hidden from COM.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnProgressChangeEventHandler([In] int lProgress, [In] int lProgressMax);
}
