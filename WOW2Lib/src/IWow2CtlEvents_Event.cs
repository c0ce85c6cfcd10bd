/*
 * Declares the managed event surface for the control's IWow2CtlEvents callbacks: one add_ and
 * remove_ pair per IWow2CtlEvents method, each taking a delegate whose parameters mirror that
 * method. The ComEventInterface attribute names IWow2CtlEvents as the source interface and
 * IWow2CtlEvents_EventProvider as the type the runtime uses to implement these accessors. The 53
 * pairs follow the same order as the methods of IWow2CtlEvents, so a method added there has no
 * event until a delegate and a pair are added here. FHidden keeps the interface out of type
 * library browsers, and ComVisible(false) keeps it from being exposed to COM.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// .NET face of the second source, IWow2CtlEvents. WOW2CtlClass implements this interface
    /// together with _DWow2CtlEvents_Event, whose events carry the same names with other delegate
    /// types; C# cannot give one COM class two such sets of events, so this interface spells out
    /// the add_ and remove_ accessor methods that IWow2CtlEvents_EventProvider implements.
    /// </summary>
    [ComEventInterface(typeof(IWow2CtlEvents), typeof(IWow2CtlEvents_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface IWow2CtlEvents_Event
    {
        /// <summary>
        /// Every remove_ takes the same delegate type as its add_. Each delegate's parameter list
        /// copies the matching IWow2CtlEvents method, marshalling attributes included, so the two
        /// must change together.
        /// </summary>
        void add_OnRaiseEvent(IWow2CtlEvents_OnRaiseEventEventHandler handler);
        void remove_OnRaiseEvent(IWow2CtlEvents_OnRaiseEventEventHandler handler);
        void add_OnRaiseEvent2(IWow2CtlEvents_OnRaiseEvent2EventHandler handler);
        void remove_OnRaiseEvent2(IWow2CtlEvents_OnRaiseEvent2EventHandler handler);
        void add_OnChar(IWow2CtlEvents_OnCharEventHandler handler);
        void remove_OnChar(IWow2CtlEvents_OnCharEventHandler handler);
        /// <summary>
        /// sChar is a signed short, so a key code of 0x8000 reaches the handler as -32768; casting
        /// with (ushort)sChar turns it back into 32768. sKeyState arrives the same way.
        /// </summary>
        void add_OnKeyDown(IWow2CtlEvents_OnKeyDownEventHandler handler);
        void remove_OnKeyDown(IWow2CtlEvents_OnKeyDownEventHandler handler);
        void add_OnKeyUp(IWow2CtlEvents_OnKeyUpEventHandler handler);
        void remove_OnKeyUp(IWow2CtlEvents_OnKeyUpEventHandler handler);
        /// <summary>
        /// A handler reports its decision only by writing pRet. The coordinates are plain ints, so
        /// a point 20 pixels left of the origin arrives as lx = -20.
        /// </summary>
        void add_OnShowContextMenu(IWow2CtlEvents_OnShowContextMenuEventHandler handler);
        void remove_OnShowContextMenu(IWow2CtlEvents_OnShowContextMenuEventHandler handler);
        void add_OnGetHostInfo(IWow2CtlEvents_OnGetHostInfoEventHandler handler);
        void remove_OnGetHostInfo(IWow2CtlEvents_OnGetHostInfoEventHandler handler);
        void add_OnShowUI(IWow2CtlEvents_OnShowUIEventHandler handler);
        void remove_OnShowUI(IWow2CtlEvents_OnShowUIEventHandler handler);
        /// <summary>
        /// In OnHideUI, OnUpdateUI, OnEnableModeless, OnDocWindowActivate and
        /// OnFrameWindowActivate, the In/Out pRet is the only result. A handler that never assigns
        /// it returns whatever value the control passed in.
        /// </summary>
        void add_OnHideUI(IWow2CtlEvents_OnHideUIEventHandler handler);
        void remove_OnHideUI(IWow2CtlEvents_OnHideUIEventHandler handler);
        void add_OnUpdateUI(IWow2CtlEvents_OnUpdateUIEventHandler handler);
        void remove_OnUpdateUI(IWow2CtlEvents_OnUpdateUIEventHandler handler);
        void add_OnEnableModeless(IWow2CtlEvents_OnEnableModelessEventHandler handler);
        void remove_OnEnableModeless(IWow2CtlEvents_OnEnableModelessEventHandler handler);
        void add_OnDocWindowActivate(IWow2CtlEvents_OnDocWindowActivateEventHandler handler);
        void remove_OnDocWindowActivate(IWow2CtlEvents_OnDocWindowActivateEventHandler handler);
        void add_OnFrameWindowActivate(IWow2CtlEvents_OnFrameWindowActivateEventHandler handler);
        void remove_OnFrameWindowActivate(IWow2CtlEvents_OnFrameWindowActivateEventHandler handler);
        void add_OnResizeBorder(IWow2CtlEvents_OnResizeBorderEventHandler handler);
        void remove_OnResizeBorder(IWow2CtlEvents_OnResizeBorderEventHandler handler);
        void add_OnTranslateAccelerator(IWow2CtlEvents_OnTranslateAcceleratorEventHandler handler);
        void remove_OnTranslateAccelerator(IWow2CtlEvents_OnTranslateAcceleratorEventHandler handler);
        void add_OnGetOptionKeyPath(IWow2CtlEvents_OnGetOptionKeyPathEventHandler handler);
        void remove_OnGetOptionKeyPath(IWow2CtlEvents_OnGetOptionKeyPathEventHandler handler);
        /// <summary>
        /// A handler reads pchURLIn, writes any replacement into ppchURLOut, and uses pRet to say
        /// whether the control should take it. Both ref strings travel as BSTRs in both directions,
        /// as the delegate declares.
        /// </summary>
        void add_OnTranslateUrl(IWow2CtlEvents_OnTranslateUrlEventHandler handler);
        void remove_OnTranslateUrl(IWow2CtlEvents_OnTranslateUrlEventHandler handler);
        void add_OnGetOverrideKeyPath(IWow2CtlEvents_OnGetOverrideKeyPathEventHandler handler);
        void remove_OnGetOverrideKeyPath(IWow2CtlEvents_OnGetOverrideKeyPathEventHandler handler);
        void add_OnGetExternal(IWow2CtlEvents_OnGetExternalEventHandler handler);
        void remove_OnGetExternal(IWow2CtlEvents_OnGetExternalEventHandler handler);
        /// <summary>
        /// The delegate marks ppDropTarget In/Out explicitly. This matches the interface, where a
        /// plain ref marshals both ways, so a substituted target reaches the control.
        /// </summary>
        void add_OnGetDropTarget(IWow2CtlEvents_OnGetDropTargetEventHandler handler);
        void remove_OnGetDropTarget(IWow2CtlEvents_OnGetDropTargetEventHandler handler);
        void add_OnFilterDataObject(IWow2CtlEvents_OnFilterDataObjectEventHandler handler);
        void remove_OnFilterDataObject(IWow2CtlEvents_OnFilterDataObjectEventHandler handler);
        /// <summary>
        /// The delegate keeps the URL, flags, frame, post-data and header VARIANTs In only.
        /// pbCancel is the one value a handler can send back.
        /// </summary>
        void add_OnBeforeNavigate(IWow2CtlEvents_OnBeforeNavigateEventHandler handler);
        void remove_OnBeforeNavigate(IWow2CtlEvents_OnBeforeNavigateEventHandler handler);
        void add_OnNavigateComplete(IWow2CtlEvents_OnNavigateCompleteEventHandler handler);
        void remove_OnNavigateComplete(IWow2CtlEvents_OnNavigateCompleteEventHandler handler);
        void add_OnDownloadComplete(IWow2CtlEvents_OnDownloadCompleteEventHandler handler);
        void remove_OnDownloadComplete(IWow2CtlEvents_OnDownloadCompleteEventHandler handler);
        void add_OnDownloadBegin(IWow2CtlEvents_OnDownloadBeginEventHandler handler);
        void remove_OnDownloadBegin(IWow2CtlEvents_OnDownloadBeginEventHandler handler);
        void add_OnDocumentComplete(IWow2CtlEvents_OnDocumentCompleteEventHandler handler);
        void remove_OnDocumentComplete(IWow2CtlEvents_OnDocumentCompleteEventHandler handler);
        void add_OnStatusTextChange(IWow2CtlEvents_OnStatusTextChangeEventHandler handler);
        void remove_OnStatusTextChange(IWow2CtlEvents_OnStatusTextChangeEventHandler handler);
        void add_OnCommandStateChange(IWow2CtlEvents_OnCommandStateChangeEventHandler handler);
        void remove_OnCommandStateChange(IWow2CtlEvents_OnCommandStateChangeEventHandler handler);
        /// <summary>
        /// The handler computes a fraction itself. For lProgress = 50 and lProgressMax = 200 that
        /// is 50 / 200 = 0.25, and an lProgressMax of 0 must be tested first.
        /// </summary>
        void add_OnProgressChange(IWow2CtlEvents_OnProgressChangeEventHandler handler);
        void remove_OnProgressChange(IWow2CtlEvents_OnProgressChangeEventHandler handler);
        /// <summary>
        /// The delegate repeats the interface's In-only ref bool. A handler sees the incoming
        /// pbCancel, but its attributes do not declare a return path.
        /// </summary>
        void add_OnFileDownload(IWow2CtlEvents_OnFileDownloadEventHandler handler);
        void remove_OnFileDownload(IWow2CtlEvents_OnFileDownloadEventHandler handler);
        void add_OnNavigateError(IWow2CtlEvents_OnNavigateErrorEventHandler handler);
        void remove_OnNavigateError(IWow2CtlEvents_OnNavigateErrorEventHandler handler);
        /// <summary>
        /// OnNewWindow and OnNewWindow3 are separate events with separate delegate types. A handler
        /// added to one receives no calls made through the other.
        /// </summary>
        void add_OnNewWindow(IWow2CtlEvents_OnNewWindowEventHandler handler);
        void remove_OnNewWindow(IWow2CtlEvents_OnNewWindowEventHandler handler);
        void add_OnPrivacyImpactedStateChange(IWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler handler);
        void remove_OnPrivacyImpactedStateChange(IWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler handler);
        void add_OnSetSecureLockIcon(IWow2CtlEvents_OnSetSecureLockIconEventHandler handler);
        void remove_OnSetSecureLockIcon(IWow2CtlEvents_OnSetSecureLockIconEventHandler handler);
        /// <summary>
        /// Both values go back to the control. A handler that receives pCX = 800 and sets it to 640
        /// hands 640 back, and pCY works the same way.
        /// </summary>
        void add_OnClientToHostWindow(IWow2CtlEvents_OnClientToHostWindowEventHandler handler);
        void remove_OnClientToHostWindow(IWow2CtlEvents_OnClientToHostWindowEventHandler handler);
        void add_OnFullScreen(IWow2CtlEvents_OnFullScreenEventHandler handler);
        void remove_OnFullScreen(IWow2CtlEvents_OnFullScreenEventHandler handler);
        void add_OnMenuBar(IWow2CtlEvents_OnMenuBarEventHandler handler);
        void remove_OnMenuBar(IWow2CtlEvents_OnMenuBarEventHandler handler);
        void add_OnQuit(IWow2CtlEvents_OnQuitEventHandler handler);
        void remove_OnQuit(IWow2CtlEvents_OnQuitEventHandler handler);
        void add_OnTheaterMode(IWow2CtlEvents_OnTheaterModeEventHandler handler);
        void remove_OnTheaterMode(IWow2CtlEvents_OnTheaterModeEventHandler handler);
        void add_OnToolBar(IWow2CtlEvents_OnToolBarEventHandler handler);
        void remove_OnToolBar(IWow2CtlEvents_OnToolBarEventHandler handler);
        void add_OnStatusBar(IWow2CtlEvents_OnStatusBarEventHandler handler);
        void remove_OnStatusBar(IWow2CtlEvents_OnStatusBarEventHandler handler);
        void add_OnVisible(IWow2CtlEvents_OnVisibleEventHandler handler);
        void remove_OnVisible(IWow2CtlEvents_OnVisibleEventHandler handler);
        void add_OnPropertyChange(IWow2CtlEvents_OnPropertyChangeEventHandler handler);
        void remove_OnPropertyChange(IWow2CtlEvents_OnPropertyChangeEventHandler handler);
        void add_OnTitleChange(IWow2CtlEvents_OnTitleChangeEventHandler handler);
        void remove_OnTitleChange(IWow2CtlEvents_OnTitleChangeEventHandler handler);
        /// <summary>
        /// bIsChildWindow comes in first, so a handler can cancel only for the top-level window by
        /// setting pbCancel when that flag is false.
        /// </summary>
        void add_OnWindowClosing(IWow2CtlEvents_OnWindowClosingEventHandler handler);
        void remove_OnWindowClosing(IWow2CtlEvents_OnWindowClosingEventHandler handler);
        void add_OnWindowSetResizable(IWow2CtlEvents_OnWindowSetResizableEventHandler handler);
        void remove_OnWindowSetResizable(IWow2CtlEvents_OnWindowSetResizableEventHandler handler);
        /// <summary>
        /// The OnWindowSetLeft, Top, Width and Height events each carry a single signed int. Each
        /// dimension arrives separately, so a handler that wants a full rectangle must collect the
        /// four values across calls.
        /// </summary>
        void add_OnWindowSetLeft(IWow2CtlEvents_OnWindowSetLeftEventHandler handler);
        void remove_OnWindowSetLeft(IWow2CtlEvents_OnWindowSetLeftEventHandler handler);
        void add_OnWindowSetTop(IWow2CtlEvents_OnWindowSetTopEventHandler handler);
        void remove_OnWindowSetTop(IWow2CtlEvents_OnWindowSetTopEventHandler handler);
        void add_OnWindowSetWidth(IWow2CtlEvents_OnWindowSetWidthEventHandler handler);
        void remove_OnWindowSetWidth(IWow2CtlEvents_OnWindowSetWidthEventHandler handler);
        void add_OnWindowSetHeight(IWow2CtlEvents_OnWindowSetHeightEventHandler handler);
        void remove_OnWindowSetHeight(IWow2CtlEvents_OnWindowSetHeightEventHandler handler);
        /// <summary>
        /// Instantiation and teardown are separate events that each pass an IDispatch object. A
        /// handler pairing them has to match the objects itself.
        /// </summary>
        void add_OnPrintTemplateInstantiation(IWow2CtlEvents_OnPrintTemplateInstantiationEventHandler handler);
        void remove_OnPrintTemplateInstantiation(IWow2CtlEvents_OnPrintTemplateInstantiationEventHandler handler);
        void add_OnPrintTemplateTeardown(IWow2CtlEvents_OnPrintTemplateTeardownEventHandler handler);
        void remove_OnPrintTemplateTeardown(IWow2CtlEvents_OnPrintTemplateTeardownEventHandler handler);
        /// <summary>
        /// This last pair takes a delegate whose ref ppDisp and pbCancel marshal In/Out. nFlags and
        /// the two BSTR URL strings, either of which may be null, are input only.
        /// </summary>
        void add_OnNewWindow3(IWow2CtlEvents_OnNewWindow3EventHandler handler);
        void remove_OnNewWindow3(IWow2CtlEvents_OnNewWindow3EventHandler handler);
    }
}
