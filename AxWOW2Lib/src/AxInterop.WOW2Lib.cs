#pragma warning disable 1591

namespace AxWOW2Lib {
    
    
    /// <summary>
    /// Event multicaster for WOW2Lib._DWow2CtlEvents.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxWOW2CtlEventMulticaster : WOW2Lib._DWow2CtlEvents {
        
        /// <summary>
        /// The wrapper that each callback forwards to. It is both the target of the RaiseOn call
        /// and the sender argument, so handlers see the wrapper, not this multicaster, as the
        /// source.
        /// </summary>
        private AxWOW2Ctl parent;
        
        /// <summary>
        /// Stores the parent without a null check. With a null parent, each callback builds its
        /// event object and then throws NullReferenceException at the RaiseOn call.
        /// </summary>
        public AxWOW2CtlEventMulticaster(AxWOW2Ctl parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// The arguments are passed through as untyped objects. None of them is ref, so nothing a
        /// handler changes on e reaches the caller.
        /// </summary>
        public virtual void OnRaiseEvent(object pHtmlObj, object vtParam1, object vtParam2) {
            _DWow2CtlEvents_OnRaiseEventEvent e = new _DWow2CtlEvents_OnRaiseEventEvent(pHtmlObj, vtParam1, vtParam2);
            this.parent.RaiseOnOnRaiseEvent(parent, e);
        }
        
        /// <summary>
        /// Both strings flow one way into the event object. With no ref parameters, there is no
        /// copy-back step.
        /// </summary>
        public virtual void OnRaiseEvent2(string strParam1, string strParam2) {
            _DWow2CtlEvents_OnRaiseEvent2Event e = new _DWow2CtlEvents_OnRaiseEvent2Event(strParam1, strParam2);
            this.parent.RaiseOnOnRaiseEvent2(parent, e);
        }
        
        /// <summary>
        /// The character arrives as a 16-bit short and is handed to the event constructor as given.
        /// </summary>
        public virtual void OnChar(short sChar) {
            _DWow2CtlEvents_OnCharEvent e = new _DWow2CtlEvents_OnCharEvent(sChar);
            this.parent.RaiseOnOnChar(parent, e);
        }
        
        /// <summary>
        /// Carries the key and the key state as two shorts. Like OnKeyUp below, it returns nothing
        /// to the caller.
        /// </summary>
        public virtual void OnKeyDown(short sChar, short sKeyState) {
            _DWow2CtlEvents_OnKeyDownEvent e = new _DWow2CtlEvents_OnKeyDownEvent(sChar, sKeyState);
            this.parent.RaiseOnOnKeyDown(parent, e);
        }
        
        public virtual void OnKeyUp(short sChar, short sKeyState) {
            _DWow2CtlEvents_OnKeyUpEvent e = new _DWow2CtlEvents_OnKeyUpEvent(sChar, sKeyState);
            this.parent.RaiseOnOnKeyUp(parent, e);
        }
        
        /// <summary>
        /// The four inputs go into the event object before the RaiseOn call. Only pRet is ref, so
        /// it is the single value that can travel back to the caller.
        /// </summary>
        public virtual void OnShowContextMenu(int lID, int lx, int ly, ref int pRet) {
            _DWow2CtlEvents_OnShowContextMenuEvent e = new _DWow2CtlEvents_OnShowContextMenuEvent(lID, lx, ly, pRet);
            this.parent.RaiseOnOnShowContextMenu(parent, e);
            // The caller's pRet becomes whatever e.pRet holds once the parent's call returns, so a
            // handler that sets e.pRet to 0 makes the caller receive 0. If that call throws, this
            // line is skipped and pRet keeps the value the caller passed in.
            pRet = e.pRet;
        }
        
        /// <summary>
        /// Same shape as OnShowContextMenu: the info object goes in by value, and only pRet is
        /// written back from e afterward.
        /// </summary>
        public virtual void OnGetHostInfo(WOW2Lib.IWowDocHostUiInfo pInfo, ref int pRet) {
            _DWow2CtlEvents_OnGetHostInfoEvent e = new _DWow2CtlEvents_OnGetHostInfoEvent(pInfo, pRet);
            this.parent.RaiseOnOnGetHostInfo(parent, e);
            pRet = e.pRet;
        }
        
        /// <summary>
        /// OnShowUI, OnHideUI, OnUpdateUI, OnEnableModeless, OnDocWindowActivate,
        /// OnFrameWindowActivate and OnResizeBorder each follow one pattern. The inputs go into the
        /// event object, RaiseOn runs on the parent, and then pRet is read back from e.
        /// </summary>
        public virtual void OnShowUI(WOW2Lib.IOnShowUIEventArgs pOnShowUIEventArgs, ref int pRet) {
            _DWow2CtlEvents_OnShowUIEvent e = new _DWow2CtlEvents_OnShowUIEvent(pOnShowUIEventArgs, pRet);
            this.parent.RaiseOnOnShowUI(parent, e);
            pRet = e.pRet;
        }
        
        /// <summary>
        /// pRet is the sole argument, both into the event object and back out of it.
        /// </summary>
        public virtual void OnHideUI(ref int pRet) {
            _DWow2CtlEvents_OnHideUIEvent e = new _DWow2CtlEvents_OnHideUIEvent(pRet);
            this.parent.RaiseOnOnHideUI(parent, e);
            pRet = e.pRet;
        }
        
        public virtual void OnUpdateUI(ref int pRet) {
            _DWow2CtlEvents_OnUpdateUIEvent e = new _DWow2CtlEvents_OnUpdateUIEvent(pRet);
            this.parent.RaiseOnOnUpdateUI(parent, e);
            pRet = e.pRet;
        }
        
        /// <summary>
        /// bEnable is an input only. Handlers answer through e.pRet.
        /// </summary>
        public virtual void OnEnableModeless(bool bEnable, ref int pRet) {
            _DWow2CtlEvents_OnEnableModelessEvent e = new _DWow2CtlEvents_OnEnableModelessEvent(bEnable, pRet);
            this.parent.RaiseOnOnEnableModeless(parent, e);
            pRet = e.pRet;
        }
        
        public virtual void OnDocWindowActivate(bool bActivate, ref int pRet) {
            _DWow2CtlEvents_OnDocWindowActivateEvent e = new _DWow2CtlEvents_OnDocWindowActivateEvent(bActivate, pRet);
            this.parent.RaiseOnOnDocWindowActivate(parent, e);
            pRet = e.pRet;
        }
        
        public virtual void OnFrameWindowActivate(bool bActivate, ref int pRet) {
            _DWow2CtlEvents_OnFrameWindowActivateEvent e = new _DWow2CtlEvents_OnFrameWindowActivateEvent(bActivate, pRet);
            this.parent.RaiseOnOnFrameWindowActivate(parent, e);
            pRet = e.pRet;
        }
        
        public virtual void OnResizeBorder(WOW2Lib.IOnResizeBorderEventArgs pOnResizeBorderArgs, ref int pRet) {
            _DWow2CtlEvents_OnResizeBorderEvent e = new _DWow2CtlEvents_OnResizeBorderEvent(pOnResizeBorderArgs, pRet);
            this.parent.RaiseOnOnResizeBorder(parent, e);
            pRet = e.pRet;
        }
        
        /// <summary>
        /// pMsg, strGuidCmdGroup and lCmdID are inputs only, and the command group string is
        /// forwarded without any parsing here. Only pRet is copied back.
        /// </summary>
        public virtual void OnTranslateAccelerator(WOW2Lib.IDispMsg pMsg, string strGuidCmdGroup, int lCmdID, ref int pRet) {
            _DWow2CtlEvents_OnTranslateAcceleratorEvent e = new _DWow2CtlEvents_OnTranslateAcceleratorEvent(pMsg, strGuidCmdGroup, lCmdID, pRet);
            this.parent.RaiseOnOnTranslateAccelerator(parent, e);
            pRet = e.pRet;
        }
        
        /// <summary>
        /// Two ref values, pstrKey and pRet, flow back. lReserved goes in by value, so a change to
        /// it on e is not returned.
        /// </summary>
        public virtual void OnGetOptionKeyPath(ref string pstrKey, int lReserved, ref int pRet) {
            _DWow2CtlEvents_OnGetOptionKeyPathEvent e = new _DWow2CtlEvents_OnGetOptionKeyPathEvent(pstrKey, lReserved, pRet);
            this.parent.RaiseOnOnGetOptionKeyPath(parent, e);
            // A handler supplies a key path by setting e.pstrKey. If it sets e.pstrKey to null,
            // the caller's string becomes null as well.
            pstrKey = e.pstrKey;
            pRet = e.pRet;
        }
        
        /// <summary>
        /// strURLIn is a read-only input. A handler that wants a different URL sets e.pstrURLOut,
        /// which replaces the caller's pstrURLOut, and reports the outcome through e.pRet.
        /// </summary>
        public virtual void OnTranslateUrl(int lTranslate, string strURLIn, ref string pstrURLOut, ref int pRet) {
            _DWow2CtlEvents_OnTranslateUrlEvent e = new _DWow2CtlEvents_OnTranslateUrlEvent(lTranslate, strURLIn, pstrURLOut, pRet);
            this.parent.RaiseOnOnTranslateUrl(parent, e);
            pstrURLOut = e.pstrURLOut;
            pRet = e.pRet;
        }
        
        /// <summary>
        /// Mirrors OnGetOptionKeyPath field for field: pstrKey and pRet are returned, and lReserved
        /// is not.
        /// </summary>
        public virtual void OnGetOverrideKeyPath(ref string pstrKey, int lReserved, ref int pRet) {
            _DWow2CtlEvents_OnGetOverrideKeyPathEvent e = new _DWow2CtlEvents_OnGetOverrideKeyPathEvent(pstrKey, lReserved, pRet);
            this.parent.RaiseOnOnGetOverrideKeyPath(parent, e);
            pstrKey = e.pstrKey;
            pRet = e.pRet;
        }
        
        /// <summary>
        /// ppDispatch is a ref object, so a handler can hand an object back to the caller by
        /// assigning e.ppDispatch. It is written back before pRet.
        /// </summary>
        public virtual void OnGetExternal(ref object ppDispatch, ref int pRet) {
            _DWow2CtlEvents_OnGetExternalEvent e = new _DWow2CtlEvents_OnGetExternalEvent(ppDispatch, pRet);
            this.parent.RaiseOnOnGetExternal(parent, e);
            ppDispatch = e.ppDispatch;
            pRet = e.pRet;
        }
        
        public virtual void OnGetDropTarget(WOW2Lib.IGetDropTargetEventArgs pGetDropTargetArgs, ref int pRet) {
            _DWow2CtlEvents_OnGetDropTargetEvent e = new _DWow2CtlEvents_OnGetDropTargetEvent(pGetDropTargetArgs, pRet);
            this.parent.RaiseOnOnGetDropTarget(parent, e);
            pRet = e.pRet;
        }
        
        /// <summary>
        /// Like OnGetDropTarget above, the args object is passed in by value and the only result
        /// returned is pRet.
        /// </summary>
        public virtual void OnFilterDataObject(WOW2Lib.IFilterDataObjectEventArgs pFilterDataObjectArgs, ref int pRet) {
            _DWow2CtlEvents_OnFilterDataObjectEvent e = new _DWow2CtlEvents_OnFilterDataObjectEvent(pFilterDataObjectArgs, pRet);
            this.parent.RaiseOnOnFilterDataObject(parent, e);
            pRet = e.pRet;
        }
        
        /// <summary>
        /// Six of the seven parameters are ref, and each is copied back from e after the parent's
        /// call; only pDisp is by value. Setting e.pbCancel to true therefore sets the caller's
        /// pbCancel to true. Replacing e.pvtURL with another object makes the caller's pvtURL refer
        /// to that object.
        /// </summary>
        public virtual void OnBeforeNavigate(object pDisp, ref object pvtURL, ref object pvtFlags, ref object pvtTargetFrameName, ref object pvtPostData, ref object pvtHeaders, ref bool pbCancel) {
            _DWow2CtlEvents_OnBeforeNavigateEvent e = new _DWow2CtlEvents_OnBeforeNavigateEvent(pDisp, pvtURL, pvtFlags, pvtTargetFrameName, pvtPostData, pvtHeaders, pbCancel);
            this.parent.RaiseOnOnBeforeNavigate(parent, e);
            pvtURL = e.pvtURL;
            pvtFlags = e.pvtFlags;
            pvtTargetFrameName = e.pvtTargetFrameName;
            pvtPostData = e.pvtPostData;
            pvtHeaders = e.pvtHeaders;
            pbCancel = e.pbCancel;
        }
        
        /// <summary>
        /// pvtURL is ref and written back from e. pDisp is an input only.
        /// </summary>
        public virtual void OnNavigateComplete(object pDisp, ref object pvtURL) {
            _DWow2CtlEvents_OnNavigateCompleteEvent e = new _DWow2CtlEvents_OnNavigateCompleteEvent(pDisp, pvtURL);
            this.parent.RaiseOnOnNavigateComplete(parent, e);
            pvtURL = e.pvtURL;
        }
        
        /// <summary>
        /// Takes no arguments, so a plain System.EventArgs is built instead of a dedicated event
        /// class. OnDownloadBegin and OnQuit do the same.
        /// </summary>
        public virtual void OnDownloadComplete() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnDownloadComplete(parent, e);
        }
        
        public virtual void OnDownloadBegin() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnDownloadBegin(parent, e);
        }
        
        /// <summary>
        /// Same shape as OnNavigateComplete: pDisp is inbound, and pvtURL is returned from e.
        /// </summary>
        public virtual void OnDocumentComplete(object pDisp, ref object pvtURL) {
            _DWow2CtlEvents_OnDocumentCompleteEvent e = new _DWow2CtlEvents_OnDocumentCompleteEvent(pDisp, pvtURL);
            this.parent.RaiseOnOnDocumentComplete(parent, e);
            pvtURL = e.pvtURL;
        }
        
        /// <summary>
        /// The status text goes one way. A null string is forwarded as given, with no check here.
        /// </summary>
        public virtual void OnStatusTextChange(string strText) {
            _DWow2CtlEvents_OnStatusTextChangeEvent e = new _DWow2CtlEvents_OnStatusTextChangeEvent(strText);
            this.parent.RaiseOnOnStatusTextChange(parent, e);
        }
        
        /// <summary>
        /// The command number and its enabled flag are both inputs. Nothing is returned.
        /// </summary>
        public virtual void OnCommandStateChange(int lCommand, bool bEnable) {
            _DWow2CtlEvents_OnCommandStateChangeEvent e = new _DWow2CtlEvents_OnCommandStateChangeEvent(lCommand, bEnable);
            this.parent.RaiseOnOnCommandStateChange(parent, e);
        }
        
        /// <summary>
        /// Both counts are passed to the event constructor as given. There is no check that
        /// lProgress stays within 0 to lProgressMax, and no ratio is computed here.
        /// </summary>
        public virtual void OnProgressChange(int lProgress, int lProgressMax) {
            _DWow2CtlEvents_OnProgressChangeEvent e = new _DWow2CtlEvents_OnProgressChangeEvent(lProgress, lProgressMax);
            this.parent.RaiseOnOnProgressChange(parent, e);
        }
        
        /// <summary>
        /// pbCancel is the only parameter and serves as both input and result. The caller's flag
        /// becomes e.pbCancel after the parent's call.
        /// </summary>
        public virtual void OnFileDownload(ref bool pbCancel) {
            _DWow2CtlEvents_OnFileDownloadEvent e = new _DWow2CtlEvents_OnFileDownloadEvent(pbCancel);
            this.parent.RaiseOnOnFileDownload(parent, e);
            pbCancel = e.pbCancel;
        }
        
        /// <summary>
        /// Every ref parameter is written back, including pvtStatusCode. A handler can therefore
        /// alter the status the caller sees, as well as cancel through e.pbCancel. pDisp is inbound
        /// only.
        /// </summary>
        public virtual void OnNavigateError(object pDisp, ref object pvtURL, ref object pvtTargetFrameName, ref object pvtStatusCode, ref bool pbCancel) {
            _DWow2CtlEvents_OnNavigateErrorEvent e = new _DWow2CtlEvents_OnNavigateErrorEvent(pDisp, pvtURL, pvtTargetFrameName, pvtStatusCode, pbCancel);
            this.parent.RaiseOnOnNavigateError(parent, e);
            pvtURL = e.pvtURL;
            pvtTargetFrameName = e.pvtTargetFrameName;
            pvtStatusCode = e.pvtStatusCode;
            pbCancel = e.pbCancel;
        }
        
        /// <summary>
        /// ppDisp and pbCancel both return, so a handler can supply an object through e.ppDisp,
        /// cancel through e.pbCancel, or do both.
        /// </summary>
        public virtual void OnNewWindow(ref object ppDisp, ref bool pbCancel) {
            _DWow2CtlEvents_OnNewWindowEvent e = new _DWow2CtlEvents_OnNewWindowEvent(ppDisp, pbCancel);
            this.parent.RaiseOnOnNewWindow(parent, e);
            ppDisp = e.ppDisp;
            pbCancel = e.pbCancel;
        }
        
        /// <summary>
        /// One bool goes in and nothing comes back.
        /// </summary>
        public virtual void OnPrivacyImpactedStateChange(bool bPrivacyImpacted) {
            _DWow2CtlEvents_OnPrivacyImpactedStateChangeEvent e = new _DWow2CtlEvents_OnPrivacyImpactedStateChangeEvent(bPrivacyImpacted);
            this.parent.RaiseOnOnPrivacyImpactedStateChange(parent, e);
        }
        
        /// <summary>
        /// The lock-icon value is an untyped object passed straight into the event. Nothing comes
        /// back.
        /// </summary>
        public virtual void OnSetSecureLockIcon(object vtSecureLockIcon) {
            _DWow2CtlEvents_OnSetSecureLockIconEvent e = new _DWow2CtlEvents_OnSetSecureLockIconEvent(vtSecureLockIcon);
            this.parent.RaiseOnOnSetSecureLockIcon(parent, e);
        }
        
        /// <summary>
        /// Both sizes are returned. If a handler sets e.pCX to 800 and e.pCY to 600, the caller's
        /// pCX and pCY become 800 and 600. Each line copies its own field, so the caller gets
        /// whatever e holds for each one after the call.
        /// </summary>
        public virtual void OnClientToHostWindow(ref int pCX, ref int pCY) {
            _DWow2CtlEvents_OnClientToHostWindowEvent e = new _DWow2CtlEvents_OnClientToHostWindowEvent(pCX, pCY);
            this.parent.RaiseOnOnClientToHostWindow(parent, e);
            pCX = e.pCX;
            pCY = e.pCY;
        }
        
        public virtual void OnFullScreen(bool bFullScreen) {
            _DWow2CtlEvents_OnFullScreenEvent e = new _DWow2CtlEvents_OnFullScreenEvent(bFullScreen);
            this.parent.RaiseOnOnFullScreen(parent, e);
        }
        
        public virtual void OnMenuBar(bool bMenuBar) {
            _DWow2CtlEvents_OnMenuBarEvent e = new _DWow2CtlEvents_OnMenuBarEvent(bMenuBar);
            this.parent.RaiseOnOnMenuBar(parent, e);
        }
        
        /// <summary>
        /// Like the download callbacks, carries no data, so a fresh System.EventArgs is the whole
        /// payload.
        /// </summary>
        public virtual void OnQuit() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnQuit(parent, e);
        }
        
        /// <summary>
        /// OnTheaterMode, OnToolBar, OnStatusBar and OnVisible each carry one bool in and return
        /// nothing.
        /// </summary>
        public virtual void OnTheaterMode(bool bTheaterMode) {
            _DWow2CtlEvents_OnTheaterModeEvent e = new _DWow2CtlEvents_OnTheaterModeEvent(bTheaterMode);
            this.parent.RaiseOnOnTheaterMode(parent, e);
        }
        
        public virtual void OnToolBar(bool bToolBar) {
            _DWow2CtlEvents_OnToolBarEvent e = new _DWow2CtlEvents_OnToolBarEvent(bToolBar);
            this.parent.RaiseOnOnToolBar(parent, e);
        }
        
        public virtual void OnStatusBar(bool bStatusBar) {
            _DWow2CtlEvents_OnStatusBarEvent e = new _DWow2CtlEvents_OnStatusBarEvent(bStatusBar);
            this.parent.RaiseOnOnStatusBar(parent, e);
        }
        
        public virtual void OnVisible(bool bVisible) {
            _DWow2CtlEvents_OnVisibleEvent e = new _DWow2CtlEvents_OnVisibleEvent(bVisible);
            this.parent.RaiseOnOnVisible(parent, e);
        }
        
        public virtual void OnPropertyChange(string strProperty) {
            _DWow2CtlEvents_OnPropertyChangeEvent e = new _DWow2CtlEvents_OnPropertyChangeEvent(strProperty);
            this.parent.RaiseOnOnPropertyChange(parent, e);
        }
        
        public virtual void OnTitleChange(string strTitle) {
            _DWow2CtlEvents_OnTitleChangeEvent e = new _DWow2CtlEvents_OnTitleChangeEvent(strTitle);
            this.parent.RaiseOnOnTitleChange(parent, e);
        }
        
        /// <summary>
        /// bIsChildWindow is an input only. pbCancel is written back, so the caller receives
        /// whatever a handler left in e.pbCancel.
        /// </summary>
        public virtual void OnWindowClosing(bool bIsChildWindow, ref bool pbCancel) {
            _DWow2CtlEvents_OnWindowClosingEvent e = new _DWow2CtlEvents_OnWindowClosingEvent(bIsChildWindow, pbCancel);
            this.parent.RaiseOnOnWindowClosing(parent, e);
            pbCancel = e.pbCancel;
        }
        
        public virtual void OnWindowSetResizable(bool bResizable) {
            _DWow2CtlEvents_OnWindowSetResizableEvent e = new _DWow2CtlEvents_OnWindowSetResizableEvent(bResizable);
            this.parent.RaiseOnOnWindowSetResizable(parent, e);
        }
        
        /// <summary>
        /// OnWindowSetLeft, OnWindowSetTop, OnWindowSetWidth and OnWindowSetHeight each forward one
        /// int as given. No bounds are checked, so zero or negative values are passed on too.
        /// </summary>
        public virtual void OnWindowSetLeft(int lLeft) {
            _DWow2CtlEvents_OnWindowSetLeftEvent e = new _DWow2CtlEvents_OnWindowSetLeftEvent(lLeft);
            this.parent.RaiseOnOnWindowSetLeft(parent, e);
        }
        
        public virtual void OnWindowSetTop(int lTop) {
            _DWow2CtlEvents_OnWindowSetTopEvent e = new _DWow2CtlEvents_OnWindowSetTopEvent(lTop);
            this.parent.RaiseOnOnWindowSetTop(parent, e);
        }
        
        public virtual void OnWindowSetWidth(int lWidth) {
            _DWow2CtlEvents_OnWindowSetWidthEvent e = new _DWow2CtlEvents_OnWindowSetWidthEvent(lWidth);
            this.parent.RaiseOnOnWindowSetWidth(parent, e);
        }
        
        public virtual void OnWindowSetHeight(int lHeight) {
            _DWow2CtlEvents_OnWindowSetHeightEvent e = new _DWow2CtlEvents_OnWindowSetHeightEvent(lHeight);
            this.parent.RaiseOnOnWindowSetHeight(parent, e);
        }
        
        /// <summary>
        /// pDisp is forwarded by value. This method and OnPrintTemplateTeardown return nothing.
        /// </summary>
        public virtual void OnPrintTemplateInstantiation(object pDisp) {
            _DWow2CtlEvents_OnPrintTemplateInstantiationEvent e = new _DWow2CtlEvents_OnPrintTemplateInstantiationEvent(pDisp);
            this.parent.RaiseOnOnPrintTemplateInstantiation(parent, e);
        }
        
        public virtual void OnPrintTemplateTeardown(object pDisp) {
            _DWow2CtlEvents_OnPrintTemplateTeardownEvent e = new _DWow2CtlEvents_OnPrintTemplateTeardownEvent(pDisp);
            this.parent.RaiseOnOnPrintTemplateTeardown(parent, e);
        }
        
        /// <summary>
        /// Only ppDisp and pbCancel are ref and copied back. nFlags and both URL strings go in by
        /// value, so changes to them on e stay on the managed side.
        /// </summary>
        public virtual void OnNewWindow3(ref object ppDisp, ref bool pbCancel, int nFlags, string bstrUrlContext, string bstrUrl) {
            _DWow2CtlEvents_OnNewWindow3Event e = new _DWow2CtlEvents_OnNewWindow3Event(ppDisp, pbCancel, nFlags, bstrUrlContext, bstrUrl);
            this.parent.RaiseOnOnNewWindow3(parent, e);
            ppDisp = e.ppDisp;
            pbCancel = e.pbCancel;
        }
    }
    
    /// <summary>
    /// Each delegate below takes the sender, which the multicaster supplies as the parent wrapper,
    /// and the event object built by the matching multicaster method. For callbacks with ref
    /// parameters, handlers set their results on that object.
    /// </summary>
    public delegate void _DWow2CtlEvents_OnRaiseEventEventHandler(object sender, _DWow2CtlEvents_OnRaiseEventEvent e);
    
    public delegate void _DWow2CtlEvents_OnRaiseEvent2EventHandler(object sender, _DWow2CtlEvents_OnRaiseEvent2Event e);
    
    public delegate void _DWow2CtlEvents_OnCharEventHandler(object sender, _DWow2CtlEvents_OnCharEvent e);
    
    public delegate void _DWow2CtlEvents_OnKeyDownEventHandler(object sender, _DWow2CtlEvents_OnKeyDownEvent e);
    
    public delegate void _DWow2CtlEvents_OnKeyUpEventHandler(object sender, _DWow2CtlEvents_OnKeyUpEvent e);
    
    public delegate void _DWow2CtlEvents_OnShowContextMenuEventHandler(object sender, _DWow2CtlEvents_OnShowContextMenuEvent e);
    
    public delegate void _DWow2CtlEvents_OnGetHostInfoEventHandler(object sender, _DWow2CtlEvents_OnGetHostInfoEvent e);
    
    public delegate void _DWow2CtlEvents_OnShowUIEventHandler(object sender, _DWow2CtlEvents_OnShowUIEvent e);
    
    public delegate void _DWow2CtlEvents_OnHideUIEventHandler(object sender, _DWow2CtlEvents_OnHideUIEvent e);
    
    public delegate void _DWow2CtlEvents_OnUpdateUIEventHandler(object sender, _DWow2CtlEvents_OnUpdateUIEvent e);
    
    public delegate void _DWow2CtlEvents_OnEnableModelessEventHandler(object sender, _DWow2CtlEvents_OnEnableModelessEvent e);
    
    public delegate void _DWow2CtlEvents_OnDocWindowActivateEventHandler(object sender, _DWow2CtlEvents_OnDocWindowActivateEvent e);
    
    public delegate void _DWow2CtlEvents_OnFrameWindowActivateEventHandler(object sender, _DWow2CtlEvents_OnFrameWindowActivateEvent e);
    
    public delegate void _DWow2CtlEvents_OnResizeBorderEventHandler(object sender, _DWow2CtlEvents_OnResizeBorderEvent e);
    
    public delegate void _DWow2CtlEvents_OnTranslateAcceleratorEventHandler(object sender, _DWow2CtlEvents_OnTranslateAcceleratorEvent e);
    
    public delegate void _DWow2CtlEvents_OnGetOptionKeyPathEventHandler(object sender, _DWow2CtlEvents_OnGetOptionKeyPathEvent e);
    
    public delegate void _DWow2CtlEvents_OnTranslateUrlEventHandler(object sender, _DWow2CtlEvents_OnTranslateUrlEvent e);
    
    public delegate void _DWow2CtlEvents_OnGetOverrideKeyPathEventHandler(object sender, _DWow2CtlEvents_OnGetOverrideKeyPathEvent e);
    
    public delegate void _DWow2CtlEvents_OnGetExternalEventHandler(object sender, _DWow2CtlEvents_OnGetExternalEvent e);
    
    public delegate void _DWow2CtlEvents_OnGetDropTargetEventHandler(object sender, _DWow2CtlEvents_OnGetDropTargetEvent e);
    
    public delegate void _DWow2CtlEvents_OnFilterDataObjectEventHandler(object sender, _DWow2CtlEvents_OnFilterDataObjectEvent e);
    
    /// <summary>
    /// Handlers of this type can change any of the six ref values held in the event object, because
    /// OnBeforeNavigate copies all six back.
    /// </summary>
    public delegate void _DWow2CtlEvents_OnBeforeNavigateEventHandler(object sender, _DWow2CtlEvents_OnBeforeNavigateEvent e);
    
    public delegate void _DWow2CtlEvents_OnNavigateCompleteEventHandler(object sender, _DWow2CtlEvents_OnNavigateCompleteEvent e);
    
    public delegate void _DWow2CtlEvents_OnDocumentCompleteEventHandler(object sender, _DWow2CtlEvents_OnDocumentCompleteEvent e);
    
    public delegate void _DWow2CtlEvents_OnStatusTextChangeEventHandler(object sender, _DWow2CtlEvents_OnStatusTextChangeEvent e);
    
    public delegate void _DWow2CtlEvents_OnCommandStateChangeEventHandler(object sender, _DWow2CtlEvents_OnCommandStateChangeEvent e);
    
    public delegate void _DWow2CtlEvents_OnProgressChangeEventHandler(object sender, _DWow2CtlEvents_OnProgressChangeEvent e);
    
    public delegate void _DWow2CtlEvents_OnFileDownloadEventHandler(object sender, _DWow2CtlEvents_OnFileDownloadEvent e);
    
    public delegate void _DWow2CtlEvents_OnNavigateErrorEventHandler(object sender, _DWow2CtlEvents_OnNavigateErrorEvent e);
    
    public delegate void _DWow2CtlEvents_OnNewWindowEventHandler(object sender, _DWow2CtlEvents_OnNewWindowEvent e);
    
    public delegate void _DWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler(object sender, _DWow2CtlEvents_OnPrivacyImpactedStateChangeEvent e);
    
    public delegate void _DWow2CtlEvents_OnSetSecureLockIconEventHandler(object sender, _DWow2CtlEvents_OnSetSecureLockIconEvent e);
    
    public delegate void _DWow2CtlEvents_OnClientToHostWindowEventHandler(object sender, _DWow2CtlEvents_OnClientToHostWindowEvent e);
    
    public delegate void _DWow2CtlEvents_OnFullScreenEventHandler(object sender, _DWow2CtlEvents_OnFullScreenEvent e);
    
    public delegate void _DWow2CtlEvents_OnMenuBarEventHandler(object sender, _DWow2CtlEvents_OnMenuBarEvent e);
    
    public delegate void _DWow2CtlEvents_OnTheaterModeEventHandler(object sender, _DWow2CtlEvents_OnTheaterModeEvent e);
    
    public delegate void _DWow2CtlEvents_OnToolBarEventHandler(object sender, _DWow2CtlEvents_OnToolBarEvent e);
    
    public delegate void _DWow2CtlEvents_OnStatusBarEventHandler(object sender, _DWow2CtlEvents_OnStatusBarEvent e);
    
    public delegate void _DWow2CtlEvents_OnVisibleEventHandler(object sender, _DWow2CtlEvents_OnVisibleEvent e);
    
    public delegate void _DWow2CtlEvents_OnPropertyChangeEventHandler(object sender, _DWow2CtlEvents_OnPropertyChangeEvent e);
    
    public delegate void _DWow2CtlEvents_OnTitleChangeEventHandler(object sender, _DWow2CtlEvents_OnTitleChangeEvent e);
    
    public delegate void _DWow2CtlEvents_OnWindowClosingEventHandler(object sender, _DWow2CtlEvents_OnWindowClosingEvent e);
    
    public delegate void _DWow2CtlEvents_OnWindowSetResizableEventHandler(object sender, _DWow2CtlEvents_OnWindowSetResizableEvent e);
    
    public delegate void _DWow2CtlEvents_OnWindowSetLeftEventHandler(object sender, _DWow2CtlEvents_OnWindowSetLeftEvent e);
    
    public delegate void _DWow2CtlEvents_OnWindowSetTopEventHandler(object sender, _DWow2CtlEvents_OnWindowSetTopEvent e);
    
    public delegate void _DWow2CtlEvents_OnWindowSetWidthEventHandler(object sender, _DWow2CtlEvents_OnWindowSetWidthEvent e);
    
    public delegate void _DWow2CtlEvents_OnWindowSetHeightEventHandler(object sender, _DWow2CtlEvents_OnWindowSetHeightEvent e);
    
    public delegate void _DWow2CtlEvents_OnPrintTemplateInstantiationEventHandler(object sender, _DWow2CtlEvents_OnPrintTemplateInstantiationEvent e);
    
    public delegate void _DWow2CtlEvents_OnPrintTemplateTeardownEventHandler(object sender, _DWow2CtlEvents_OnPrintTemplateTeardownEvent e);
    
    /// <summary>
    /// Handlers of this type see the flags and both URLs as inputs. They return results only
    /// through e.ppDisp and e.pbCancel.
    /// </summary>
    public delegate void _DWow2CtlEvents_OnNewWindow3EventHandler(object sender, _DWow2CtlEvents_OnNewWindow3Event e);
}

#pragma warning restore 1591
