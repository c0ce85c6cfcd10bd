/*
 * Declares the COM event interface that the native control calls back into, with one method for
 * each event. The interface is dispatch-only, so every call arrives through IDispatch::Invoke. The
 * runtime matches the incoming DispId to a method here and converts BSTR, VARIANT and interface
 * arguments as the MarshalAs attributes state. All 53 methods return void, so any answer to the
 * caller travels through ref parameters such as pRet, pbCancel and the ref string and object
 * arguments, which the caller reads after the call. _DWow2CtlEvents_SinkHelper implements this
 * interface and passes each call on to a delegate.
 */
namespace WOW2Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceIsIDispatch exposes no vtable order, so calls are matched by DispId and moving
    /// members around changes nothing. Changing a DispId or the Guid breaks the match with the
    /// caller. ComImport marks the type as a definition of an existing COM interface rather than
    /// one created by .NET.
    /// </summary>
    [ComImport, Guid("75CEB6F8-10D9-4242-A3EE-636FC3EECF15"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DWow2CtlEvents
    {
        /// <summary>
        /// DispId 1. PreserveSig keeps the void signature as declared, with no HRESULT conversion.
        /// Struct marshaling unpacks each VARIANT into a boxed .NET value (VT_EMPTY becomes null),
        /// so vtParam1 and vtParam2 can hold any type and the receiver has to check what it got.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void OnRaiseEvent([MarshalAs(UnmanagedType.IDispatch)] object pHtmlObj, [MarshalAs(UnmanagedType.Struct)] object vtParam1, [MarshalAs(UnmanagedType.Struct)] object vtParam2);
        /// <summary>
        /// Both arguments are BSTRs converted to managed strings, and a null BSTR arrives as a null
        /// string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void OnRaiseEvent2([MarshalAs(UnmanagedType.BStr)] string strParam1, [MarshalAs(UnmanagedType.BStr)] string strParam2);
        /// <summary>
        /// sChar is a 16-bit signed short, so codes above 32767 arrive negative: 0xFFFF is -1.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnChar(short sChar);
        /// <summary>
        /// Key code and key state come in as two separate shorts; nothing here combines or checks
        /// them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        void OnKeyDown(short sChar, short sKeyState);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        void OnKeyUp(short sChar, short sKeyState);
        /// <summary>
        /// From this method on, many events carry a trailing ref int pRet. With a void return, pRet
        /// is the only way a result reaches the caller.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnShowContextMenu(int lID, int lx, int ly, ref int pRet);
        /// <summary>
        /// pInfo is marshaled as a plain interface pointer, not IDispatch, so the receiver calls
        /// its members directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        void OnGetHostInfo([MarshalAs(UnmanagedType.Interface)] IWowDocHostUiInfo pInfo, ref int pRet);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        void OnShowUI([MarshalAs(UnmanagedType.Interface)] IOnShowUIEventArgs pOnShowUIEventArgs, ref int pRet);
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnHideUI(ref int pRet);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
        void OnUpdateUI(ref int pRet);
        /// <summary>
        /// In a dispatch interface a bool is a VARIANT_BOOL, where true is -1 and false is 0; the
        /// runtime converts it to a .NET bool.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnEnableModeless(bool bEnable, ref int pRet);
        [DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnDocWindowActivate(bool bActivate, ref int pRet);
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnFrameWindowActivate(bool bActivate, ref int pRet);
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnResizeBorder([MarshalAs(UnmanagedType.Interface)] IOnResizeBorderEventArgs pOnResizeBorderArgs, ref int pRet);
        /// <summary>
        /// strGuidCmdGroup is a string, not a Guid struct, so any parsing or comparison is up to
        /// the receiver.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
        void OnTranslateAccelerator([MarshalAs(UnmanagedType.Interface)] IDispMsg pMsg, [MarshalAs(UnmanagedType.BStr)] string strGuidCmdGroup, int lCmdID, ref int pRet);
        /// <summary>
        /// DispId 0x10 is 16 and follows 15 directly. The ids run from 1 to 0x35 (53) with no gaps,
        /// written partly in hex and partly in decimal: 0x13 is 19, then 20, then 0x15 is 21.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        void OnGetOptionKeyPath([MarshalAs(UnmanagedType.BStr)] ref string pstrKey, int lReserved, ref int pRet);
        /// <summary>
        /// strURLIn goes in by value. pstrURLOut is a ref BSTR, so a string the receiver assigns is
        /// sent back as a new BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        void OnTranslateUrl(int lTranslate, [MarshalAs(UnmanagedType.BStr)] string strURLIn, [MarshalAs(UnmanagedType.BStr)] ref string pstrURLOut, ref int pRet);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        void OnGetOverrideKeyPath([MarshalAs(UnmanagedType.BStr)] ref string pstrKey, int lReserved, ref int pRet);
        /// <summary>
        /// The ref object crosses as an IDispatch pointer, so the caller gets back an IDispatch for
        /// the object stored there, or null if null is stored.
        /// </summary>
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnGetExternal([MarshalAs(UnmanagedType.IDispatch)] ref object ppDispatch, ref int pRet);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        void OnGetDropTarget([MarshalAs(UnmanagedType.Interface)] IGetDropTargetEventArgs pGetDropTargetArgs, ref int pRet);
        [DispId(0x15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnFilterDataObject([MarshalAs(UnmanagedType.Interface)] IFilterDataObjectEventArgs pFilterDataObjectArgs, ref int pRet);
        /// <summary>
        /// All six arguments after pDisp are by reference, so changes to URL, flags, frame name,
        /// post data, headers or the cancel flag are visible to the caller once the method returns.
        /// </summary>
        [DispId(0x16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnBeforeNavigate([MarshalAs(UnmanagedType.IDispatch)] object pDisp, [MarshalAs(UnmanagedType.Struct)] ref object pvtURL, [MarshalAs(UnmanagedType.Struct)] ref object pvtFlags, [MarshalAs(UnmanagedType.Struct)] ref object pvtTargetFrameName, [MarshalAs(UnmanagedType.Struct)] ref object pvtPostData, [MarshalAs(UnmanagedType.Struct)] ref object pvtHeaders, ref bool pbCancel);
        [DispId(0x17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnNavigateComplete([MarshalAs(UnmanagedType.IDispatch)] object pDisp, [MarshalAs(UnmanagedType.Struct)] ref object pvtURL);
        /// <summary>
        /// Neither download event takes arguments. The order of the DispIds (0x18 before 0x19) says
        /// nothing about the order in which the two events fire.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x18)]
        void OnDownloadComplete();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x19)]
        void OnDownloadBegin();
        [DispId(0x1a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnDocumentComplete([MarshalAs(UnmanagedType.IDispatch)] object pDisp, [MarshalAs(UnmanagedType.Struct)] ref object pvtURL);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1b)]
        void OnStatusTextChange([MarshalAs(UnmanagedType.BStr)] string strText);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1c)]
        void OnCommandStateChange(int lCommand, bool bEnable);
        /// <summary>
        /// Both ints arrive as sent, and nothing checks that lProgress is within lProgressMax or
        /// that the max is nonzero. For example, 50 of 200 gives 25%, but a max of 0 would divide
        /// by zero in a receiver computing a ratio.
        /// </summary>
        [DispId(0x1d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnProgressChange(int lProgress, int lProgressMax);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30)]
        void OnFileDownload(ref bool pbCancel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1f)]
        void OnNavigateError([MarshalAs(UnmanagedType.IDispatch)] object pDisp, [MarshalAs(UnmanagedType.Struct)] ref object pvtURL, [MarshalAs(UnmanagedType.Struct)] ref object pvtTargetFrameName, [MarshalAs(UnmanagedType.Struct)] ref object pvtStatusCode, ref bool pbCancel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20)]
        void OnNewWindow([MarshalAs(UnmanagedType.IDispatch)] ref object ppDisp, ref bool pbCancel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x21)]
        void OnPrivacyImpactedStateChange(bool bPrivacyImpacted);
        [DispId(0x22), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnSetSecureLockIcon([MarshalAs(UnmanagedType.Struct)] object vtSecureLockIcon);
        /// <summary>
        /// Both sizes are in-out ints: the caller sends a width and height and reads back whatever
        /// the receiver leaves.
        /// </summary>
        [DispId(0x23), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnClientToHostWindow(ref int pCX, ref int pCY);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x24)]
        void OnFullScreen(bool bFullScreen);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x25)]
        void OnMenuBar(bool bMenuBar);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x26)]
        void OnQuit();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x27)]
        void OnTheaterMode(bool bTheaterMode);
        [DispId(40), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnToolBar(bool bToolBar);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x29)]
        void OnStatusBar(bool bStatusBar);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2a)]
        void OnVisible(bool bVisible);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2b)]
        void OnPropertyChange([MarshalAs(UnmanagedType.BStr)] string strProperty);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2c)]
        void OnTitleChange([MarshalAs(UnmanagedType.BStr)] string strTitle);
        /// <summary>
        /// bIsChildWindow is an input; pbCancel is by reference and read back by the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2d)]
        void OnWindowClosing(bool bIsChildWindow, ref bool pbCancel);
        [DispId(0x2e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnWindowSetResizable(bool bResizable);
        /// <summary>
        /// The four window-placement events each carry a single int by value, so nothing can be
        /// returned through them.
        /// </summary>
        [DispId(0x2f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnWindowSetLeft(int lLeft);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30)]
        void OnWindowSetTop(int lTop);
        [DispId(0x31), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnWindowSetWidth(int lWidth);
        [DispId(50), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnWindowSetHeight(int lHeight);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x33)]
        void OnPrintTemplateInstantiation([MarshalAs(UnmanagedType.IDispatch)] object pDisp);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x34)]
        void OnPrintTemplateTeardown([MarshalAs(UnmanagedType.IDispatch)] object pDisp);
        /// <summary>
        /// The two ref arguments come first here and the three inputs after them, unlike
        /// OnNewWindow, which has only the two refs.
        /// </summary>
        [DispId(0x35), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnNewWindow3([MarshalAs(UnmanagedType.IDispatch)] ref object ppDisp, ref bool pbCancel, int nFlags, [MarshalAs(UnmanagedType.BStr)] string bstrUrlContext, [MarshalAs(UnmanagedType.BStr)] string bstrUrl);
    }
}
