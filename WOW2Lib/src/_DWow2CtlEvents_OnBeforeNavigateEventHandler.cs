/*
 * Defines the handler shape for a before-navigate event. Every argument except pDisp is passed by
 * ref, so a handler's writes, including to pbCancel, reach the caller.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComVisible(false) keeps this delegate out of COM. Struct marshals each object argument as a
    /// VARIANT, and pDisp goes as an IDispatch pointer.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnBeforeNavigateEventHandler([MarshalAs(UnmanagedType.IDispatch)] object pDisp, [MarshalAs(UnmanagedType.Struct)] ref object pvtURL, [MarshalAs(UnmanagedType.Struct)] ref object pvtFlags, [MarshalAs(UnmanagedType.Struct)] ref object pvtTargetFrameName, [MarshalAs(UnmanagedType.Struct)] ref object pvtPostData, [MarshalAs(UnmanagedType.Struct)] ref object pvtHeaders, ref bool pbCancel);
}
