/*
 * Handler shape that reports the name of a changed property, marshalled as a BSTR string.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnPropertyChangeEventHandler([MarshalAs(UnmanagedType.BStr)] string strProperty);
}
