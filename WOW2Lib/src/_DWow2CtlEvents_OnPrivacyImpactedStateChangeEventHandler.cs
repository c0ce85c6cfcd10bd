/*
 * Handler shape that reports, as a bool, whether the privacy-impacted state is now set.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler(bool bPrivacyImpacted);
}
