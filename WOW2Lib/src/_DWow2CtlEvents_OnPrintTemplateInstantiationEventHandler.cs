/*
 * Handler shape raised when a print template is instantiated. It passes pDisp as an IDispatch
 * pointer.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnPrintTemplateInstantiationEventHandler([MarshalAs(UnmanagedType.IDispatch)] object pDisp);
}
