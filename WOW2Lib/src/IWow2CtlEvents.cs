/*
 * Declares a COM callback interface with a fixed GUID and an IUnknown-based vtable, through which
 * native code calls into a managed implementer, plus delegate types whose parameter lists copy
 * many of its methods. Native callers reach each method by vtable slot in declaration order, so
 * reordering, inserting or removing members shifts every later slot and sends calls to the wrong
 * method. Arguments arrive marshaled as BSTR, VARIANT, IDispatch or OLE interface pointers. Many
 * methods take a ref int pRet or ref bool pbCancel whose value the implementer writes for the
 * native caller to read. The missing-XML-comment warning CS1591 is disabled for these declarations
 * and restored at the end.
 */
#pragma warning disable CS1591

namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Interface IWow2CtlEvents
    /// </summary>
    [ComImport()]
    [Guid("F09FABB6-55F9-4618-A7E5-924316B5A868")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IWow2CtlEvents
    {
        /// <summary>
        /// First slot of the vtable. The IDispatch pointer and both VARIANTs come in by value, and
        /// nothing is passed by reference, so the native caller gets no result back from a handler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnRaiseEvent(
            [In, MarshalAs(UnmanagedType.IDispatch)] object pHtmlObj, 
            [In, MarshalAs(UnmanagedType.Struct)] object vtParam1, 
            [In, MarshalAs(UnmanagedType.Struct)] object vtParam2);
        
        /// <summary>
        /// Both strings arrive as BSTRs by value, so changing them inside the handler has no effect
        /// on the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnRaiseEvent2(
            [In, MarshalAs(UnmanagedType.BStr)] string strParam1, 
            [In, MarshalAs(UnmanagedType.BStr)] string strParam2);
        
        /// <summary>
        /// The key code is a signed 16-bit value, so native codes above 32767 show up as negative
        /// numbers. For example, 0xFFFF arrives as -1; cast to ushort or char to read the unsigned
        /// code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnChar([In] short sChar);
        
        /// <summary>
        /// Both the key code and the key state are signed 16-bit values, so a state word with the
        /// top bit set appears as a negative number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnKeyDown(
            [In] short sChar, 
            [In] short sKeyState);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnKeyUp(
            [In] short sChar, 
            [In] short sKeyState);
        
        /// <summary>
        /// The ID is unsigned while both coordinates are signed ints and may be negative. pRet is
        /// passed by reference, and whatever the handler stores in it is handed back to the native
        /// caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnShowContextMenu(
            [In] uint dwID, 
            [In] int lx, 
            [In] int ly, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// The host-info structure is passed by reference in both directions, so the handler fills
        /// its fields in place. Its managed field layout must match what the native side reads.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnGetHostInfo(
            [In, Out] ref WOWDOCHOSTUIINFO pInfo, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// Each of the four OLE objects is marshaled as an interface pointer of its declared type
        /// and may be null. Only pRet travels back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnShowUI(
            [In] uint dwID, 
            [In, MarshalAs(UnmanagedType.Interface)] IOleInPlaceActiveObject pActiveObject, 
            [In, MarshalAs(UnmanagedType.Interface)] IOleCommandTarget pCommandTarget, 
            [In, MarshalAs(UnmanagedType.Interface)] IOleInPlaceFrame pFrame, 
            [In, MarshalAs(UnmanagedType.Interface)] IOleInPlaceUIWindow pDoc, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// Takes only the by-reference result, so the handler's only output is the value it writes
        /// to pRet.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnHideUI([In, Out] ref int pRet);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnUpdateUI([In, Out] ref int pRet);
        
        /// <summary>
        /// In a COM interface method a bool parameter marshals as VARIANT_BOOL by default, with
        /// true as -1 and false as 0, not as a 4-byte Win32 BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnEnableModeless(
            [In] bool bEnable, 
            [In, Out] ref int pRet);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDocWindowActivate(
            [In] bool bActivate, 
            [In, Out] ref int pRet);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnFrameWindowActivate(
            [In] bool bActivate, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// The rectangle is passed by reference but marked In only, so it is input to the handler.
        /// The UI window pointer may be null.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnResizeBorder(
            [In] ref tagRECT prcBorder, 
            [In, MarshalAs(UnmanagedType.Interface)] IOleInPlaceUIWindow pUIWindow, 
            [In] bool bFrameWindow, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// The message structure and the command-group GUID are both passed by reference, so native
        /// code supplies pointers to them, and the command ID is unsigned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnTranslateAccelerator(
            [In] ref tagMSG pMsg, 
            [In] ref System.Guid pguidCmdGroup, 
            [In] uint nCmdID, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// The key path is an in/out BSTR. If the handler assigns a new string, a new BSTR goes
        /// back to the caller, and assigning null returns a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnGetOptionKeyPath(
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string pchKey, 
            [In] uint dw, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// The incoming URL is by value and the outgoing one is by reference, so the handler
        /// supplies a translation by assigning ppchURLOut and reports its outcome through pRet.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnTranslateUrl(
            [In] uint dwTranslate, 
            [In, MarshalAs(UnmanagedType.BStr)] string pchURLIn, 
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ppchURLOut, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// Same shape as the option key path callback: an in/out BSTR key, an unsigned flag value
        /// and a by-reference result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnGetOverrideKeyPath(
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string pchKey, 
            [In] uint dw, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// The handler may assign an object to ppDispatch, which the marshaler hands back as an
        /// IDispatch pointer, and it reports its result through pRet.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnGetExternal(
            [MarshalAs(UnmanagedType.IDispatch)] ref object ppDispatch, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// The current drop target comes in by value, and the ref parameter lets the handler supply
        /// a replacement. A ref parameter without direction attributes still marshals in both
        /// directions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnGetDropTarget(
            [MarshalAs(UnmanagedType.Interface)] IDropTarget pDropTarget, 
            [MarshalAs(UnmanagedType.Interface)] ref IDropTarget ppDropTarget, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// Works the same way as the drop-target callback: the original data object comes in and a
        /// substitute can be returned by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnFilterDataObject(
            [MarshalAs(UnmanagedType.Interface)] IDataObject pDataObject, 
            [MarshalAs(UnmanagedType.Interface)] ref IDataObject ppNewDataObject, 
            [In, Out] ref int pRet);
        
        /// <summary>
        /// The URL, flags, target frame, post data and headers are VARIANTs passed by reference.
        /// Setting pbCancel to true returns that decision to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnBeforeNavigate(
            [In, MarshalAs(UnmanagedType.IDispatch)] object pDisp, 
            [In, MarshalAs(UnmanagedType.Struct)] ref object pvtURL, 
            [In, MarshalAs(UnmanagedType.Struct)] ref object pvtFlags, 
            [In, MarshalAs(UnmanagedType.Struct)] ref object pvtTargetFrameName, 
            [In, MarshalAs(UnmanagedType.Struct)] ref object pvtPostData, 
            [In, MarshalAs(UnmanagedType.Struct)] ref object pvtHeaders, 
            [In, Out] ref bool pbCancel);
        
        /// <summary>
        /// The IDispatch pointer and the URL VARIANT by reference are the same pair that document
        /// completion receives.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnNavigateComplete(
            [In, MarshalAs(UnmanagedType.IDispatch)] object pDisp, 
            [In, MarshalAs(UnmanagedType.Struct)] ref object pvtURL);
        
        /// <summary>
        /// Carries no arguments. Download begin in the next slot is also argument-free, so the two
        /// differ only by vtable position.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDownloadComplete();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDownloadBegin();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDocumentComplete(
            [In, MarshalAs(UnmanagedType.IDispatch)] object pDisp, 
            [In, MarshalAs(UnmanagedType.Struct)] ref object pvtURL);
        
        /// <summary>
        /// The status text arrives as a BSTR by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnStatusTextChange([In, MarshalAs(UnmanagedType.BStr)] string strText);
        
        /// <summary>
        /// The command identifier is a signed int and its enabled state a VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnCommandStateChange(
            [In] int lCommand, 
            [In] bool bEnable);
        
        /// <summary>
        /// Both the progress value and its maximum are signed ints. A handler that divides one by
        /// the other must handle a maximum of zero, e.g. 50 of 200 gives 0.25 but 50 of 0 throws in
        /// integer division.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnProgressChange(
            [In] int lProgress, 
            [In] int lProgressMax);
        
        /// <summary>
        /// The cancel flag is a bool passed by reference and marked In.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnFileDownload([In] ref bool pbCancel);
        
        /// <summary>
        /// The status code arrives as a VARIANT by reference alongside the URL and target frame.
        /// pbCancel lets the handler return a cancel decision.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnNavigateError(
            [In, MarshalAs(UnmanagedType.IDispatch)] object pDisp, 
            [In, MarshalAs(UnmanagedType.Struct)] ref object pvtURL, 
            [In, MarshalAs(UnmanagedType.Struct)] ref object pvtTargetFrameName, 
            [In, MarshalAs(UnmanagedType.Struct)] ref object pvtStatusCode, 
            [In, Out] ref bool pbCancel);
        
        /// <summary>
        /// ppDisp is in/out, so the handler may supply a dispatch object in its place. pbCancel
        /// carries a cancel decision back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnNewWindow(
            [In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object ppDisp, 
            [In, Out] ref bool pbCancel);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnPrivacyImpactedStateChange([In] bool bPrivacyImpacted);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnSetSecureLockIcon([In, MarshalAs(UnmanagedType.Struct)] object vtSecureLockIcon);
        
        /// <summary>
        /// Both sizes are passed by reference in both directions, so the handler adjusts them in
        /// place and the caller reads the new values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnClientToHostWindow(
            [In, Out] ref int pCX, 
            [In, Out] ref int pCY);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnFullScreen([In] bool bFullScreen);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMenuBar([In] bool bMenuBar);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnQuit();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnTheaterMode([In] bool bTheaterMode);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnToolBar([In] bool bToolBar);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnStatusBar([In] bool bStatusBar);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnVisible([In] bool bVisible);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnPropertyChange([In, MarshalAs(UnmanagedType.BStr)] string strProperty);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnTitleChange([In, MarshalAs(UnmanagedType.BStr)] string strTitle);
        
        /// <summary>
        /// bIsChildWindow is input only, and pbCancel carries the handler's choice back to the
        /// caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnWindowClosing(
            [In] bool bIsChildWindow, 
            [In, Out] ref bool pbCancel);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnWindowSetResizable([In] bool bResizable);
        
        /// <summary>
        /// The position and size setters take signed ints, so a left or top value can be negative.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnWindowSetLeft([In] int lLeft);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnWindowSetTop([In] int lTop);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnWindowSetWidth([In] int lWidth);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnWindowSetHeight([In] int lHeight);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnPrintTemplateInstantiation([In, MarshalAs(UnmanagedType.IDispatch)] object pDisp);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnPrintTemplateTeardown([In, MarshalAs(UnmanagedType.IDispatch)] object pDisp);
        
        /// <summary>
        /// Extends the new-window callback with a signed flags value and two BSTR strings, which
        /// come in by value; only ppDisp and pbCancel return to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnNewWindow3(
            [In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object ppDisp, 
            [In, Out] ref bool pbCancel, 
            [In] int nFlags, 
            [In, MarshalAs(UnmanagedType.BStr)] string bstrUrlContext, 
            [In, MarshalAs(UnmanagedType.BStr)] string bstrUrl);
    }


    /// <summary>
    /// ComVisible(false) keeps these delegates out of COM type export. This one repeats the
    /// navigation callback's parameters and marshaling, so an implementer can pass its ref
    /// arguments straight to a handler and the handler's writes reach the native caller.
    /// </summary>
    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnBeforeNavigateEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pDisp, [In, MarshalAs(UnmanagedType.Struct)] ref object pvtURL, [In, MarshalAs(UnmanagedType.Struct)] ref object pvtFlags, [In, MarshalAs(UnmanagedType.Struct)] ref object pvtTargetFrameName, [In, MarshalAs(UnmanagedType.Struct)] ref object pvtPostData, [In, MarshalAs(UnmanagedType.Struct)] ref object pvtHeaders, [In, Out] ref bool pbCancel);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnCharEventHandler([In] short sChar);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnClientToHostWindowEventHandler([In, Out] ref int pCX, [In, Out] ref int pCY);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnCommandStateChangeEventHandler([In] int lCommand, [In] bool bEnable);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnDocWindowActivateEventHandler([In] bool bActivate, [In, Out] ref int pRet);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnDocumentCompleteEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pDisp, [In, MarshalAs(UnmanagedType.Struct)] ref object pvtURL);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnDownloadBeginEventHandler();

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnDownloadCompleteEventHandler();

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnEnableModelessEventHandler([In] bool bEnable, [In, Out] ref int pRet);

    /// <summary>
    /// The cancel flag keeps the same by-reference In marking as the matching interface method.
    /// </summary>
    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnFileDownloadEventHandler([In] ref bool pbCancel);

    /// <summary>
    /// The replacement data object is marked In, Out explicitly here, which matches the default
    /// direction of the unmarked ref in the interface method.
    /// </summary>
    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnFilterDataObjectEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDataObject pDataObject, [In, Out, MarshalAs(UnmanagedType.Interface)] ref IDataObject ppNewDataObject, [In, Out] ref int pRet);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnFrameWindowActivateEventHandler([In] bool bActivate, [In, Out] ref int pRet);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnFullScreenEventHandler([In] bool bFullScreen);

    /// <summary>
    /// As with the data-object delegate, the explicit In, Out on the replacement drop target
    /// matches the default for a ref parameter.
    /// </summary>
    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnGetDropTargetEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDropTarget pDropTarget, [In, Out, MarshalAs(UnmanagedType.Interface)] ref IDropTarget ppDropTarget, [In, Out] ref int pRet);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnGetExternalEventHandler([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object ppDispatch, [In, Out] ref int pRet);

    /// <summary>
    /// Takes the host-info structure by reference, so a handler filling its fields changes the same
    /// storage the interface method received.
    /// </summary>
    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnGetHostInfoEventHandler([In, Out] ref WOWDOCHOSTUIINFO pInfo, [In, Out] ref int pRet);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnGetOptionKeyPathEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string pchKey, [In] uint dw, [In, Out] ref int pRet);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnGetOverrideKeyPathEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string pchKey, [In] uint dw, [In, Out] ref int pRet);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnHideUIEventHandler([In, Out] ref int pRet);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnKeyDownEventHandler([In] short sChar, [In] short sKeyState);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnKeyUpEventHandler([In] short sChar, [In] short sKeyState);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnMenuBarEventHandler([In] bool bMenuBar);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnNavigateCompleteEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pDisp, [In, MarshalAs(UnmanagedType.Struct)] ref object pvtURL);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnNavigateErrorEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pDisp, [In, MarshalAs(UnmanagedType.Struct)] ref object pvtURL, [In, MarshalAs(UnmanagedType.Struct)] ref object pvtTargetFrameName, [In, MarshalAs(UnmanagedType.Struct)] ref object pvtStatusCode, [In, Out] ref bool pbCancel);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnNewWindowEventHandler([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object ppDisp, [In, Out] ref bool pbCancel);

    /// <summary>
    /// Mirrors the extended new-window callback, including the two BSTR strings passed by value
    /// after the flags.
    /// </summary>
    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnNewWindow3EventHandler([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object ppDisp, [In, Out] ref bool pbCancel, [In] int nFlags, [In, MarshalAs(UnmanagedType.BStr)] string bstrUrlContext, [In, MarshalAs(UnmanagedType.BStr)] string bstrUrl);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnPrintTemplateInstantiationEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pDisp);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnPrintTemplateTeardownEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pDisp);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnPropertyChangeEventHandler([In, MarshalAs(UnmanagedType.BStr)] string strProperty);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnSetSecureLockIconEventHandler([In, MarshalAs(UnmanagedType.Struct)] object vtSecureLockIcon);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnShowUIEventHandler([In] uint dwID, [In, MarshalAs(UnmanagedType.Interface)] IOleInPlaceActiveObject pActiveObject, [In, MarshalAs(UnmanagedType.Interface)] IOleCommandTarget pCommandTarget, [In, MarshalAs(UnmanagedType.Interface)] IOleInPlaceFrame pFrame, [In, MarshalAs(UnmanagedType.Interface)] IOleInPlaceUIWindow pDoc, [In, Out] ref int pRet);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnStatusTextChangeEventHandler([In, MarshalAs(UnmanagedType.BStr)] string strText);

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnTitleChangeEventHandler([In, MarshalAs(UnmanagedType.BStr)] string strTitle);

    /// <summary>
    /// Mirrors the URL translation callback: the output URL and pRet are by reference, so a
    /// handler's assignments flow back through the interface method.
    /// </summary>
    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnTranslateUrlEventHandler([In] uint dwTranslate, [In, MarshalAs(UnmanagedType.BStr)] string pchURLIn, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ppchURLOut, [In, Out] ref int pRet);
}
#pragma warning restore CS1591
