/*
 * Receives calls through the IWow2CtlEvents interface and hands each one to a matching public
 * delegate field, so managed code can react by assigning handlers. Every interface method works
 * the same way: it reads its own delegate field and, if that field is non-null, invokes it with
 * the same arguments in the same order. With no delegate assigned, a call does nothing, and any
 * ref argument goes back to the caller unchanged. The delegate fields and m_dwCookie are the only
 * state, and the class never reads m_dwCookie after setting it.
 */
namespace WOW2Lib
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None stops COM interop from exposing an automatically built class
    /// interface, so a COM caller sees only the interfaces this class implements, here
    /// IWow2CtlEvents. FHidden marks the type as hidden in the type library, so type library
    /// browsers do not list it.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IWow2CtlEvents_SinkHelper : IWow2CtlEvents
    {
        /// <summary>
        /// Each interface method has one public delegate field, and the constructor leaves all of
        /// them null. Outside code subscribes by assigning or combining a delegate here. A combined
        /// delegate calls its handlers in order. Removing the last handler sets the field back to
        /// null, which turns the matching method back into a no-op.
        /// </summary>
        public IWow2CtlEvents_OnRaiseEventEventHandler m_OnRaiseEventDelegate;
        public IWow2CtlEvents_OnRaiseEvent2EventHandler m_OnRaiseEvent2Delegate;
        public IWow2CtlEvents_OnCharEventHandler m_OnCharDelegate;
        public IWow2CtlEvents_OnKeyDownEventHandler m_OnKeyDownDelegate;
        public IWow2CtlEvents_OnKeyUpEventHandler m_OnKeyUpDelegate;
        public IWow2CtlEvents_OnShowContextMenuEventHandler m_OnShowContextMenuDelegate;
        public IWow2CtlEvents_OnGetHostInfoEventHandler m_OnGetHostInfoDelegate;
        public IWow2CtlEvents_OnShowUIEventHandler m_OnShowUIDelegate;
        public IWow2CtlEvents_OnHideUIEventHandler m_OnHideUIDelegate;
        public IWow2CtlEvents_OnUpdateUIEventHandler m_OnUpdateUIDelegate;
        public IWow2CtlEvents_OnEnableModelessEventHandler m_OnEnableModelessDelegate;
        public IWow2CtlEvents_OnDocWindowActivateEventHandler m_OnDocWindowActivateDelegate;
        public IWow2CtlEvents_OnFrameWindowActivateEventHandler m_OnFrameWindowActivateDelegate;
        public IWow2CtlEvents_OnResizeBorderEventHandler m_OnResizeBorderDelegate;
        public IWow2CtlEvents_OnTranslateAcceleratorEventHandler m_OnTranslateAcceleratorDelegate;
        public IWow2CtlEvents_OnGetOptionKeyPathEventHandler m_OnGetOptionKeyPathDelegate;
        public IWow2CtlEvents_OnTranslateUrlEventHandler m_OnTranslateUrlDelegate;
        public IWow2CtlEvents_OnGetOverrideKeyPathEventHandler m_OnGetOverrideKeyPathDelegate;
        public IWow2CtlEvents_OnGetExternalEventHandler m_OnGetExternalDelegate;
        public IWow2CtlEvents_OnGetDropTargetEventHandler m_OnGetDropTargetDelegate;
        public IWow2CtlEvents_OnFilterDataObjectEventHandler m_OnFilterDataObjectDelegate;
        public IWow2CtlEvents_OnBeforeNavigateEventHandler m_OnBeforeNavigateDelegate;
        public IWow2CtlEvents_OnNavigateCompleteEventHandler m_OnNavigateCompleteDelegate;
        public IWow2CtlEvents_OnDownloadCompleteEventHandler m_OnDownloadCompleteDelegate;
        public IWow2CtlEvents_OnDownloadBeginEventHandler m_OnDownloadBeginDelegate;
        public IWow2CtlEvents_OnDocumentCompleteEventHandler m_OnDocumentCompleteDelegate;
        public IWow2CtlEvents_OnStatusTextChangeEventHandler m_OnStatusTextChangeDelegate;
        public IWow2CtlEvents_OnCommandStateChangeEventHandler m_OnCommandStateChangeDelegate;
        public IWow2CtlEvents_OnProgressChangeEventHandler m_OnProgressChangeDelegate;
        public IWow2CtlEvents_OnFileDownloadEventHandler m_OnFileDownloadDelegate;
        public IWow2CtlEvents_OnNavigateErrorEventHandler m_OnNavigateErrorDelegate;
        public IWow2CtlEvents_OnNewWindowEventHandler m_OnNewWindowDelegate;
        public IWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler m_OnPrivacyImpactedStateChangeDelegate;
        public IWow2CtlEvents_OnSetSecureLockIconEventHandler m_OnSetSecureLockIconDelegate;
        public IWow2CtlEvents_OnClientToHostWindowEventHandler m_OnClientToHostWindowDelegate;
        public IWow2CtlEvents_OnFullScreenEventHandler m_OnFullScreenDelegate;
        public IWow2CtlEvents_OnMenuBarEventHandler m_OnMenuBarDelegate;
        public IWow2CtlEvents_OnQuitEventHandler m_OnQuitDelegate;
        public IWow2CtlEvents_OnTheaterModeEventHandler m_OnTheaterModeDelegate;
        public IWow2CtlEvents_OnToolBarEventHandler m_OnToolBarDelegate;
        public IWow2CtlEvents_OnStatusBarEventHandler m_OnStatusBarDelegate;
        public IWow2CtlEvents_OnVisibleEventHandler m_OnVisibleDelegate;
        public IWow2CtlEvents_OnPropertyChangeEventHandler m_OnPropertyChangeDelegate;
        public IWow2CtlEvents_OnTitleChangeEventHandler m_OnTitleChangeDelegate;
        public IWow2CtlEvents_OnWindowClosingEventHandler m_OnWindowClosingDelegate;
        public IWow2CtlEvents_OnWindowSetResizableEventHandler m_OnWindowSetResizableDelegate;
        public IWow2CtlEvents_OnWindowSetLeftEventHandler m_OnWindowSetLeftDelegate;
        public IWow2CtlEvents_OnWindowSetTopEventHandler m_OnWindowSetTopDelegate;
        public IWow2CtlEvents_OnWindowSetWidthEventHandler m_OnWindowSetWidthDelegate;
        public IWow2CtlEvents_OnWindowSetHeightEventHandler m_OnWindowSetHeightDelegate;
        public IWow2CtlEvents_OnPrintTemplateInstantiationEventHandler m_OnPrintTemplateInstantiationDelegate;
        public IWow2CtlEvents_OnPrintTemplateTeardownEventHandler m_OnPrintTemplateTeardownDelegate;
        public IWow2CtlEvents_OnNewWindow3EventHandler m_OnNewWindow3Delegate;
        /// <summary>
        /// Only the constructor writes this field, setting it to zero. Because the field is public,
        /// any other value has to be written by code outside this class.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// The constructor is internal, so only code in this assembly can create a sink. A new
        /// instance ignores every call until a handler is assigned.
        /// </summary>
        internal IWow2CtlEvents_SinkHelper()
        {
            // Zero is already the default for an int field, so this assignment only makes the
            // starting value explicit.
            this.m_dwCookie = 0;
        }

        /// <summary>
        /// All three arguments are typed object and are forwarded as they are, so the handler has
        /// to test or cast them itself.
        /// </summary>
        public void OnRaiseEvent(object pHtmlObj, object vtParam1, object vtParam2)
        {
            // This null check guards the call, because invoking a null delegate would throw a
            // NullReferenceException back to whoever called this interface method.
            if (this.m_OnRaiseEventDelegate != null)
            {
                this.m_OnRaiseEventDelegate(pHtmlObj, vtParam1, vtParam2);
            }
        }

        /// <summary>
        /// Both strings are forwarded untouched, including null.
        /// </summary>
        public void OnRaiseEvent2(string strParam1, string strParam2)
        {
            if (this.m_OnRaiseEvent2Delegate != null)
            {
                this.m_OnRaiseEvent2Delegate(strParam1, strParam2);
            }
        }

        /// <summary>
        /// The character arrives as a 16-bit short and is forwarded without conversion. A handler
        /// that wants a char must cast it; for example, (char)sChar turns 65 into 'A'.
        /// </summary>
        public void OnChar(short sChar)
        {
            if (this.m_OnCharDelegate != null)
            {
                this.m_OnCharDelegate(sChar);
            }
        }

        /// <summary>
        /// The key value and key state are forwarded as two shorts in the order received. OnKeyUp
        /// below takes the identical pair.
        /// </summary>
        public void OnKeyDown(short sChar, short sKeyState)
        {
            if (this.m_OnKeyDownDelegate != null)
            {
                this.m_OnKeyDownDelegate(sChar, sKeyState);
            }
        }

        public void OnKeyUp(short sChar, short sKeyState)
        {
            if (this.m_OnKeyUpDelegate != null)
            {
                this.m_OnKeyUpDelegate(sChar, sKeyState);
            }
        }

        /// <summary>
        /// pRet is passed by reference, so whatever the handler writes is what the caller sees
        /// afterwards. With no handler, pRet keeps the value the caller passed in, so the caller's
        /// starting value acts as the default result.
        /// </summary>
        public void OnShowContextMenu(uint dwID, int lx, int ly, ref int pRet)
        {
            if (this.m_OnShowContextMenuDelegate != null)
            {
                this.m_OnShowContextMenuDelegate(dwID, lx, ly, ref pRet);
            }
        }

        /// <summary>
        /// The structure is passed by reference, so the handler edits the caller's own copy in
        /// place instead of returning a new one.
        /// </summary>
        public void OnGetHostInfo(ref WOWDOCHOSTUIINFO pInfo, ref int pRet)
        {
            if (this.m_OnGetHostInfoDelegate != null)
            {
                this.m_OnGetHostInfoDelegate(ref pInfo, ref pRet);
            }
        }

        /// <summary>
        /// The four interface references are passed by value. The handler can call them but cannot
        /// replace the caller's references, so only pRet flows back.
        /// </summary>
        public void OnShowUI(uint dwID, IOleInPlaceActiveObject pActiveObject, IOleCommandTarget pCommandTarget, IOleInPlaceFrame pFrame, IOleInPlaceUIWindow pDoc, ref int pRet)
        {
            if (this.m_OnShowUIDelegate != null)
            {
                this.m_OnShowUIDelegate(dwID, pActiveObject, pCommandTarget, pFrame, pDoc, ref pRet);
            }
        }

        /// <summary>
        /// Only a result flows back here. With no handler, the call still returns normally and pRet
        /// is left as given.
        /// </summary>
        public void OnHideUI(ref int pRet)
        {
            if (this.m_OnHideUIDelegate != null)
            {
                this.m_OnHideUIDelegate(ref pRet);
            }
        }

        public void OnUpdateUI(ref int pRet)
        {
            if (this.m_OnUpdateUIDelegate != null)
            {
                this.m_OnUpdateUIDelegate(ref pRet);
            }
        }

        /// <summary>
        /// bEnable is input only, and pRet is the single value the handler can hand back.
        /// </summary>
        public void OnEnableModeless(bool bEnable, ref int pRet)
        {
            if (this.m_OnEnableModelessDelegate != null)
            {
                this.m_OnEnableModelessDelegate(bEnable, ref pRet);
            }
        }

        public void OnDocWindowActivate(bool bActivate, ref int pRet)
        {
            if (this.m_OnDocWindowActivateDelegate != null)
            {
                this.m_OnDocWindowActivateDelegate(bActivate, ref pRet);
            }
        }

        public void OnFrameWindowActivate(bool bActivate, ref int pRet)
        {
            if (this.m_OnFrameWindowActivateDelegate != null)
            {
                this.m_OnFrameWindowActivateDelegate(bActivate, ref pRet);
            }
        }

        /// <summary>
        /// The rectangle is passed by reference, so changes the handler makes to its fields are
        /// visible to the caller. pUIWindow and bFrameWindow are input only.
        /// </summary>
        public void OnResizeBorder(ref tagRECT prcBorder, IOleInPlaceUIWindow pUIWindow, bool bFrameWindow, ref int pRet)
        {
            if (this.m_OnResizeBorderDelegate != null)
            {
                this.m_OnResizeBorderDelegate(ref prcBorder, pUIWindow, bFrameWindow, ref pRet);
            }
        }

        /// <summary>
        /// pMsg and pguidCmdGroup are passed by reference and may be changed in place. nCmdID is
        /// passed by value, so a handler changing it affects only its own copy.
        /// </summary>
        public void OnTranslateAccelerator(ref tagMSG pMsg, ref Guid pguidCmdGroup, uint nCmdID, ref int pRet)
        {
            if (this.m_OnTranslateAcceleratorDelegate != null)
            {
                this.m_OnTranslateAcceleratorDelegate(ref pMsg, ref pguidCmdGroup, nCmdID, ref pRet);
            }
        }

        /// <summary>
        /// If the handler assigns a new string to pchKey, that string replaces the reference the
        /// caller gets back. With no handler, the caller gets back whatever string it supplied,
        /// null included.
        /// </summary>
        public void OnGetOptionKeyPath(ref string pchKey, uint dw, ref int pRet)
        {
            if (this.m_OnGetOptionKeyPathDelegate != null)
            {
                this.m_OnGetOptionKeyPathDelegate(ref pchKey, dw, ref pRet);
            }
        }

        /// <summary>
        /// The incoming URL is read-only to the handler, while ppchURLOut is passed by reference. A
        /// handler that leaves ppchURLOut alone passes the caller's original value straight back.
        /// </summary>
        public void OnTranslateUrl(uint dwTranslate, string pchURLIn, ref string ppchURLOut, ref int pRet)
        {
            if (this.m_OnTranslateUrlDelegate != null)
            {
                this.m_OnTranslateUrlDelegate(dwTranslate, pchURLIn, ref ppchURLOut, ref pRet);
            }
        }

        public void OnGetOverrideKeyPath(ref string pchKey, uint dw, ref int pRet)
        {
            if (this.m_OnGetOverrideKeyPathDelegate != null)
            {
                this.m_OnGetOverrideKeyPathDelegate(ref pchKey, dw, ref pRet);
            }
        }

        /// <summary>
        /// The handler can place any object in ppDispatch. With no handler, it returns whatever
        /// reference the caller passed in.
        /// </summary>
        public void OnGetExternal(ref object ppDispatch, ref int pRet)
        {
            if (this.m_OnGetExternalDelegate != null)
            {
                this.m_OnGetExternalDelegate(ref ppDispatch, ref pRet);
            }
        }

        /// <summary>
        /// pDropTarget comes in by value and ppDropTarget goes back by reference. Because they are
        /// separate arguments, the handler may return the object it was given or a different one.
        /// </summary>
        public void OnGetDropTarget(IDropTarget pDropTarget, ref IDropTarget ppDropTarget, ref int pRet)
        {
            if (this.m_OnGetDropTargetDelegate != null)
            {
                this.m_OnGetDropTargetDelegate(pDropTarget, ref ppDropTarget, ref pRet);
            }
        }

        public void OnFilterDataObject(IDataObject pDataObject, ref IDataObject ppNewDataObject, ref int pRet)
        {
            if (this.m_OnFilterDataObjectDelegate != null)
            {
                this.m_OnFilterDataObjectDelegate(pDataObject, ref ppNewDataObject, ref pRet);
            }
        }

        /// <summary>
        /// All six ref arguments are shared by every handler in a combined delegate. So if the
        /// first handler sets pbCancel to true and the second sets it back to false, the caller
        /// sees false; the last write wins.
        /// </summary>
        public void OnBeforeNavigate(object pDisp, ref object pvtURL, ref object pvtFlags, ref object pvtTargetFrameName, ref object pvtPostData, ref object pvtHeaders, ref bool pbCancel)
        {
            if (this.m_OnBeforeNavigateDelegate != null)
            {
                this.m_OnBeforeNavigateDelegate(pDisp, ref pvtURL, ref pvtFlags, ref pvtTargetFrameName, ref pvtPostData, ref pvtHeaders, ref pbCancel);
            }
        }

        /// <summary>
        /// pDisp is input only, while the URL value is passed by reference and may be replaced by
        /// the handler.
        /// </summary>
        public void OnNavigateComplete(object pDisp, ref object pvtURL)
        {
            if (this.m_OnNavigateCompleteDelegate != null)
            {
                this.m_OnNavigateCompleteDelegate(pDisp, ref pvtURL);
            }
        }

        /// <summary>
        /// Calls with no arguments, like this one and OnDownloadBegin, carry no data either way and
        /// only trigger the handler.
        /// </summary>
        public void OnDownloadComplete()
        {
            if (this.m_OnDownloadCompleteDelegate != null)
            {
                this.m_OnDownloadCompleteDelegate();
            }
        }

        public void OnDownloadBegin()
        {
            if (this.m_OnDownloadBeginDelegate != null)
            {
                this.m_OnDownloadBeginDelegate();
            }
        }

        /// <summary>
        /// This method has the same shape as OnNavigateComplete but reads its own delegate field,
        /// so a handler assigned to one does not receive the other's calls.
        /// </summary>
        public void OnDocumentComplete(object pDisp, ref object pvtURL)
        {
            if (this.m_OnDocumentCompleteDelegate != null)
            {
                this.m_OnDocumentCompleteDelegate(pDisp, ref pvtURL);
            }
        }

        public void OnStatusTextChange(string strText)
        {
            if (this.m_OnStatusTextChangeDelegate != null)
            {
                this.m_OnStatusTextChangeDelegate(strText);
            }
        }

        public void OnCommandStateChange(int lCommand, bool bEnable)
        {
            if (this.m_OnCommandStateChangeDelegate != null)
            {
                this.m_OnCommandStateChangeDelegate(lCommand, bEnable);
            }
        }

        /// <summary>
        /// There is no range check. A negative value, lProgress above lProgressMax, or a zero
        /// maximum all reach the handler as given. A handler computing a percentage, such as 50 *
        /// 100 / 200 = 25, must guard against division by zero itself.
        /// </summary>
        public void OnProgressChange(int lProgress, int lProgressMax)
        {
            if (this.m_OnProgressChangeDelegate != null)
            {
                this.m_OnProgressChangeDelegate(lProgress, lProgressMax);
            }
        }

        /// <summary>
        /// The only argument is the ref flag, so setting pbCancel is the handler's sole way to
        /// answer.
        /// </summary>
        public void OnFileDownload(ref bool pbCancel)
        {
            if (this.m_OnFileDownloadDelegate != null)
            {
                this.m_OnFileDownloadDelegate(ref pbCancel);
            }
        }

        /// <summary>
        /// The status code arrives boxed as an object passed by reference, so the handler must
        /// unbox it to read a number. Changes to it or to pbCancel go back to the caller.
        /// </summary>
        public void OnNavigateError(object pDisp, ref object pvtURL, ref object pvtTargetFrameName, ref object pvtStatusCode, ref bool pbCancel)
        {
            if (this.m_OnNavigateErrorDelegate != null)
            {
                this.m_OnNavigateErrorDelegate(pDisp, ref pvtURL, ref pvtTargetFrameName, ref pvtStatusCode, ref pbCancel);
            }
        }

        /// <summary>
        /// The new-window object and pbCancel are both passed by reference, so the handler may
        /// supply an object, cancel, or do both.
        /// </summary>
        public void OnNewWindow(ref object ppDisp, ref bool pbCancel)
        {
            if (this.m_OnNewWindowDelegate != null)
            {
                this.m_OnNewWindowDelegate(ref ppDisp, ref pbCancel);
            }
        }

        public void OnPrivacyImpactedStateChange(bool bPrivacyImpacted)
        {
            if (this.m_OnPrivacyImpactedStateChangeDelegate != null)
            {
                this.m_OnPrivacyImpactedStateChangeDelegate(bPrivacyImpacted);
            }
        }

        /// <summary>
        /// The value is forwarded as an object without inspection, so its actual type is whatever
        /// the caller boxed.
        /// </summary>
        public void OnSetSecureLockIcon(object vtSecureLockIcon)
        {
            if (this.m_OnSetSecureLockIconDelegate != null)
            {
                this.m_OnSetSecureLockIconDelegate(vtSecureLockIcon);
            }
        }

        /// <summary>
        /// Both sizes are rewritten in place. For example, if the caller passes 800 and 600 and the
        /// handler adds 16 to each, the caller sees 816 and 616. With no handler, both values come
        /// back unchanged.
        /// </summary>
        public void OnClientToHostWindow(ref int pCX, ref int pCY)
        {
            if (this.m_OnClientToHostWindowDelegate != null)
            {
                this.m_OnClientToHostWindowDelegate(ref pCX, ref pCY);
            }
        }

        /// <summary>
        /// Notifications with a single bool, from here through OnVisible, only forward the flag;
        /// nothing flows back to the caller.
        /// </summary>
        public void OnFullScreen(bool bFullScreen)
        {
            if (this.m_OnFullScreenDelegate != null)
            {
                this.m_OnFullScreenDelegate(bFullScreen);
            }
        }

        public void OnMenuBar(bool bMenuBar)
        {
            if (this.m_OnMenuBarDelegate != null)
            {
                this.m_OnMenuBarDelegate(bMenuBar);
            }
        }

        public void OnQuit()
        {
            if (this.m_OnQuitDelegate != null)
            {
                this.m_OnQuitDelegate();
            }
        }

        public void OnTheaterMode(bool bTheaterMode)
        {
            if (this.m_OnTheaterModeDelegate != null)
            {
                this.m_OnTheaterModeDelegate(bTheaterMode);
            }
        }

        public void OnToolBar(bool bToolBar)
        {
            if (this.m_OnToolBarDelegate != null)
            {
                this.m_OnToolBarDelegate(bToolBar);
            }
        }

        public void OnStatusBar(bool bStatusBar)
        {
            if (this.m_OnStatusBarDelegate != null)
            {
                this.m_OnStatusBarDelegate(bStatusBar);
            }
        }

        public void OnVisible(bool bVisible)
        {
            if (this.m_OnVisibleDelegate != null)
            {
                this.m_OnVisibleDelegate(bVisible);
            }
        }

        /// <summary>
        /// The string is forwarded unchanged, including null or empty values.
        /// </summary>
        public void OnPropertyChange(string strProperty)
        {
            if (this.m_OnPropertyChangeDelegate != null)
            {
                this.m_OnPropertyChangeDelegate(strProperty);
            }
        }

        public void OnTitleChange(string strTitle)
        {
            if (this.m_OnTitleChangeDelegate != null)
            {
                this.m_OnTitleChangeDelegate(strTitle);
            }
        }

        /// <summary>
        /// bIsChildWindow is input only, and pbCancel is the value the handler may set to answer
        /// the caller.
        /// </summary>
        public void OnWindowClosing(bool bIsChildWindow, ref bool pbCancel)
        {
            if (this.m_OnWindowClosingDelegate != null)
            {
                this.m_OnWindowClosingDelegate(bIsChildWindow, ref pbCancel);
            }
        }

        public void OnWindowSetResizable(bool bResizable)
        {
            if (this.m_OnWindowSetResizableDelegate != null)
            {
                this.m_OnWindowSetResizableDelegate(bResizable);
            }
        }

        /// <summary>
        /// Like the width and height setters below, this forwards the int with no range check, so
        /// negative values reach the handler unchanged.
        /// </summary>
        public void OnWindowSetLeft(int lLeft)
        {
            if (this.m_OnWindowSetLeftDelegate != null)
            {
                this.m_OnWindowSetLeftDelegate(lLeft);
            }
        }

        public void OnWindowSetTop(int lTop)
        {
            if (this.m_OnWindowSetTopDelegate != null)
            {
                this.m_OnWindowSetTopDelegate(lTop);
            }
        }

        public void OnWindowSetWidth(int lWidth)
        {
            if (this.m_OnWindowSetWidthDelegate != null)
            {
                this.m_OnWindowSetWidthDelegate(lWidth);
            }
        }

        public void OnWindowSetHeight(int lHeight)
        {
            if (this.m_OnWindowSetHeightDelegate != null)
            {
                this.m_OnWindowSetHeightDelegate(lHeight);
            }
        }

        /// <summary>
        /// The object is forwarded as received. OnPrintTemplateTeardown below has the same shape
        /// but its own delegate field.
        /// </summary>
        public void OnPrintTemplateInstantiation(object pDisp)
        {
            if (this.m_OnPrintTemplateInstantiationDelegate != null)
            {
                this.m_OnPrintTemplateInstantiationDelegate(pDisp);
            }
        }

        public void OnPrintTemplateTeardown(object pDisp)
        {
            if (this.m_OnPrintTemplateTeardownDelegate != null)
            {
                this.m_OnPrintTemplateTeardownDelegate(pDisp);
            }
        }

        /// <summary>
        /// ppDisp and pbCancel flow back to the caller, while nFlags and both URL strings are input
        /// only. OnNewWindow has its own separate delegate, so a handler must be assigned to each
        /// field to receive both kinds of call.
        /// </summary>
        public void OnNewWindow3(ref object ppDisp, ref bool pbCancel, int nFlags, string bstrUrlContext, string bstrUrl)
        {
            if (this.m_OnNewWindow3Delegate != null)
            {
                this.m_OnNewWindow3Delegate(ref ppDisp, ref pbCancel, nFlags, bstrUrlContext, bstrUrl);
            }
        }
    }
}
