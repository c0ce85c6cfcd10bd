/*
 * Handler shape in which the handler can return a key path as a BSTR through ref pstrKey and a
 * result through pRet. lReserved is passed in.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnGetOptionKeyPathEventHandler([MarshalAs(UnmanagedType.BStr)] ref string pstrKey, int lReserved, ref int pRet);
}
