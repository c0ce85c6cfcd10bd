/*
 * Handler shape that receives an IWowDocHostUiInfo interface pointer and returns a result through
 * ref pRet.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnGetHostInfoEventHandler([MarshalAs(UnmanagedType.Interface)] IWowDocHostUiInfo pInfo, ref int pRet);
}
