/*
 * Delegate signature carrying one input flag; ComVisible(false) keeps it out of COM.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler([In] bool bPrivacyImpacted);
}
