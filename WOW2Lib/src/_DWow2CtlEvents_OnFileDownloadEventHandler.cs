/*
 * Handler shape for a file download. Whatever the handler writes to ref pbCancel is seen by the
 * caller.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnFileDownloadEventHandler(ref bool pbCancel);
}
