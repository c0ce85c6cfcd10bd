/*
 * Receives the control's COM event calls and relays each one to a .NET delegate kept in a public
 * field, so managed code subscribes by assigning those fields. Every interface method follows the
 * same path: read its own field, and if it is non-null, invoke it with the arguments as received.
 * Ref parameters are passed straight through, so whatever the delegate writes returns to the COM
 * caller. A null field turns that event into a no-op. The delegate fields and m_dwCookie are
 * public state for other code to assign, and the internal constructor limits creation to this
 * assembly.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterface None stops an automatic class interface from being generated, so COM sees
    /// this object only through _DWow2CtlEvents. FHidden keeps the type out of type-library
    /// browsing.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    public sealed class _DWow2CtlEvents_SinkHelper : _DWow2CtlEvents
    {
        /// <summary>
        /// One delegate field per event, each named after the method that invokes it; all start
        /// null, which means no subscriber. A field can hold a multicast delegate, in which case
        /// its targets run in the order they were combined.
        /// </summary>
        public _DWow2CtlEvents_OnRaiseEventEventHandler m_OnRaiseEventDelegate = null;
        public _DWow2CtlEvents_OnRaiseEvent2EventHandler m_OnRaiseEvent2Delegate = null;
        public _DWow2CtlEvents_OnCharEventHandler m_OnCharDelegate = null;
        public _DWow2CtlEvents_OnKeyDownEventHandler m_OnKeyDownDelegate = null;
        public _DWow2CtlEvents_OnKeyUpEventHandler m_OnKeyUpDelegate = null;
        /// <summary>
        /// First of the delegates with a ref int parameter. When several targets are combined, each
        /// one sees the pRet left by the one before it.
        /// </summary>
        public _DWow2CtlEvents_OnShowContextMenuEventHandler m_OnShowContextMenuDelegate = null;
        public _DWow2CtlEvents_OnGetHostInfoEventHandler m_OnGetHostInfoDelegate = null;
        public _DWow2CtlEvents_OnShowUIEventHandler m_OnShowUIDelegate = null;
        public _DWow2CtlEvents_OnHideUIEventHandler m_OnHideUIDelegate = null;
        public _DWow2CtlEvents_OnUpdateUIEventHandler m_OnUpdateUIDelegate = null;
        public _DWow2CtlEvents_OnEnableModelessEventHandler m_OnEnableModelessDelegate = null;
        public _DWow2CtlEvents_OnDocWindowActivateEventHandler m_OnDocWindowActivateDelegate = null;
        public _DWow2CtlEvents_OnFrameWindowActivateEventHandler m_OnFrameWindowActivateDelegate = null;
        public _DWow2CtlEvents_OnResizeBorderEventHandler m_OnResizeBorderDelegate = null;
        public _DWow2CtlEvents_OnTranslateAcceleratorEventHandler m_OnTranslateAcceleratorDelegate = null;
        public _DWow2CtlEvents_OnGetOptionKeyPathEventHandler m_OnGetOptionKeyPathDelegate = null;
        public _DWow2CtlEvents_OnTranslateUrlEventHandler m_OnTranslateUrlDelegate = null;
        public _DWow2CtlEvents_OnGetOverrideKeyPathEventHandler m_OnGetOverrideKeyPathDelegate = null;
        public _DWow2CtlEvents_OnGetExternalEventHandler m_OnGetExternalDelegate = null;
        public _DWow2CtlEvents_OnGetDropTargetEventHandler m_OnGetDropTargetDelegate = null;
        public _DWow2CtlEvents_OnFilterDataObjectEventHandler m_OnFilterDataObjectDelegate = null;
        /// <summary>
        /// This delegate's signature must match OnBeforeNavigate's seven parameters, including the
        /// six refs, because the method forwards them unchanged.
        /// </summary>
        public _DWow2CtlEvents_OnBeforeNavigateEventHandler m_OnBeforeNavigateDelegate = null;
        public _DWow2CtlEvents_OnNavigateCompleteEventHandler m_OnNavigateCompleteDelegate = null;
        public _DWow2CtlEvents_OnDownloadCompleteEventHandler m_OnDownloadCompleteDelegate = null;
        public _DWow2CtlEvents_OnDownloadBeginEventHandler m_OnDownloadBeginDelegate = null;
        public _DWow2CtlEvents_OnDocumentCompleteEventHandler m_OnDocumentCompleteDelegate = null;
        public _DWow2CtlEvents_OnStatusTextChangeEventHandler m_OnStatusTextChangeDelegate = null;
        public _DWow2CtlEvents_OnCommandStateChangeEventHandler m_OnCommandStateChangeDelegate = null;
        public _DWow2CtlEvents_OnProgressChangeEventHandler m_OnProgressChangeDelegate = null;
        public _DWow2CtlEvents_OnFileDownloadEventHandler m_OnFileDownloadDelegate = null;
        public _DWow2CtlEvents_OnNavigateErrorEventHandler m_OnNavigateErrorDelegate = null;
        public _DWow2CtlEvents_OnNewWindowEventHandler m_OnNewWindowDelegate = null;
        public _DWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler m_OnPrivacyImpactedStateChangeDelegate = null;
        public _DWow2CtlEvents_OnSetSecureLockIconEventHandler m_OnSetSecureLockIconDelegate = null;
        public _DWow2CtlEvents_OnClientToHostWindowEventHandler m_OnClientToHostWindowDelegate = null;
        public _DWow2CtlEvents_OnFullScreenEventHandler m_OnFullScreenDelegate = null;
        public _DWow2CtlEvents_OnMenuBarEventHandler m_OnMenuBarDelegate = null;
        public _DWow2CtlEvents_OnQuitEventHandler m_OnQuitDelegate = null;
        public _DWow2CtlEvents_OnTheaterModeEventHandler m_OnTheaterModeDelegate = null;
        public _DWow2CtlEvents_OnToolBarEventHandler m_OnToolBarDelegate = null;
        public _DWow2CtlEvents_OnStatusBarEventHandler m_OnStatusBarDelegate = null;
        public _DWow2CtlEvents_OnVisibleEventHandler m_OnVisibleDelegate = null;
        public _DWow2CtlEvents_OnPropertyChangeEventHandler m_OnPropertyChangeDelegate = null;
        public _DWow2CtlEvents_OnTitleChangeEventHandler m_OnTitleChangeDelegate = null;
        public _DWow2CtlEvents_OnWindowClosingEventHandler m_OnWindowClosingDelegate = null;
        public _DWow2CtlEvents_OnWindowSetResizableEventHandler m_OnWindowSetResizableDelegate = null;
        public _DWow2CtlEvents_OnWindowSetLeftEventHandler m_OnWindowSetLeftDelegate = null;
        public _DWow2CtlEvents_OnWindowSetTopEventHandler m_OnWindowSetTopDelegate = null;
        public _DWow2CtlEvents_OnWindowSetWidthEventHandler m_OnWindowSetWidthDelegate = null;
        public _DWow2CtlEvents_OnWindowSetHeightEventHandler m_OnWindowSetHeightDelegate = null;
        public _DWow2CtlEvents_OnPrintTemplateInstantiationEventHandler m_OnPrintTemplateInstantiationDelegate = null;
        public _DWow2CtlEvents_OnPrintTemplateTeardownEventHandler m_OnPrintTemplateTeardownDelegate = null;
        /// <summary>
        /// Last event delegate, matching DispId 0x35 on the interface.
        /// </summary>
        public _DWow2CtlEvents_OnNewWindow3EventHandler m_OnNewWindow3Delegate = null;
        /// <summary>
        /// Public and starts at 0; no method in this class reads or writes it.
        /// </summary>
        public int m_dwCookie = 0;

        /// <summary>
        /// No set-up is needed beyond the field initializers, so every delegate is null and
        /// m_dwCookie is 0 when construction ends.
        /// </summary>
        internal _DWow2CtlEvents_SinkHelper()
        {
        }

        /// <summary>
        /// Forwards the dispatch object and both unpacked variants as plain objects, with no type
        /// conversion in between.
        /// </summary>
        public void OnRaiseEvent(object pHtmlObj, object vtParam1, object vtParam2)
        {
            // This null check is what makes an unsubscribed event harmless: invoking a null
            // delegate would throw a NullReferenceException back into the dispatch call.
            if (this.m_OnRaiseEventDelegate != null)
            {
                // The delegate returns nothing, so there is no result to pass back for this event.
                this.m_OnRaiseEventDelegate(pHtmlObj, vtParam1, vtParam2);
            }
        }

        /// <summary>
        /// Both strings are forwarded as received, including null when the caller sent a null BSTR.
        /// </summary>
        public void OnRaiseEvent2(string strParam1, string strParam2)
        {
            if (this.m_OnRaiseEvent2Delegate != null)
            {
                this.m_OnRaiseEvent2Delegate(strParam1, strParam2);
            }
        }

        /// <summary>
        /// The short is forwarded without converting to char; a receiver casting 65 to char gets
        /// 'A', and a negative value wraps into the upper half of the 16-bit range.
        /// </summary>
        public void OnChar(short sChar)
        {
            if (this.m_OnCharDelegate != null)
            {
                this.m_OnCharDelegate(sChar);
            }
        }

        /// <summary>
        /// Key code and state are passed on as two separate shorts, in the same order they arrived.
        /// </summary>
        public void OnKeyDown(short sChar, short sKeyState)
        {
            if (this.m_OnKeyDownDelegate != null)
            {
                this.m_OnKeyDownDelegate(sChar, sKeyState);
            }
        }

        /// <summary>
        /// Same shape as OnKeyDown, with its own delegate field, so subscribing to one does not
        /// subscribe to the other.
        /// </summary>
        public void OnKeyUp(short sChar, short sKeyState)
        {
            if (this.m_OnKeyUpDelegate != null)
            {
                this.m_OnKeyUpDelegate(sChar, sKeyState);
            }
        }

        /// <summary>
        /// pRet is forwarded by reference, so the value the handler leaves in it is what the control
        /// reads back. With no handler attached, pRet keeps the value the control passed in.
        /// </summary>
        public void OnShowContextMenu(int lID, int lx, int ly, ref int pRet)
        {
            if (this.m_OnShowContextMenuDelegate != null)
            {
                // With a multicast delegate every target runs and the last write to pRet wins:
                // targets setting 1 and then 0 leave 0 for the caller.
                this.m_OnShowContextMenuDelegate(lID, lx, ly, ref pRet);
            }
        }

        /// <summary>
        /// pInfo is an interface the receiver can call into during the event; pRet carries the
        /// reply.
        /// </summary>
        public void OnGetHostInfo(IWowDocHostUiInfo pInfo, ref int pRet)
        {
            if (this.m_OnGetHostInfoDelegate != null)
            {
                this.m_OnGetHostInfoDelegate(pInfo, ref pRet);
            }
        }

        /// <summary>
        /// The event-args object is passed through untouched; only pRet is by reference here.
        /// </summary>
        public void OnShowUI(IOnShowUIEventArgs pOnShowUIEventArgs, ref int pRet)
        {
            if (this.m_OnShowUIDelegate != null)
            {
                this.m_OnShowUIDelegate(pOnShowUIEventArgs, ref pRet);
            }
        }

        /// <summary>
        /// With no handler, pRet stays as the control sent it, and the control reads that value back
        /// as the result.
        /// </summary>
        public void OnHideUI(ref int pRet)
        {
            if (this.m_OnHideUIDelegate != null)
            {
                // Each target of a combined delegate can overwrite pRet in turn before it returns.
                this.m_OnHideUIDelegate(ref pRet);
            }
        }

        /// <summary>
        /// Same shape as OnHideUI, with pRet as the only argument, routed to a separate delegate
        /// field.
        /// </summary>
        public void OnUpdateUI(ref int pRet)
        {
            if (this.m_OnUpdateUIDelegate != null)
            {
                this.m_OnUpdateUIDelegate(ref pRet);
            }
        }

        /// <summary>
        /// bEnable has already been converted from VARIANT_BOOL to a .NET bool when it arrives.
        /// </summary>
        public void OnEnableModeless(bool bEnable, ref int pRet)
        {
            if (this.m_OnEnableModelessDelegate != null)
            {
                this.m_OnEnableModelessDelegate(bEnable, ref pRet);
            }
        }

        /// <summary>
        /// Document-window and frame-window activation use separate fields even though their
        /// parameters match.
        /// </summary>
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
        /// The args object is only forwarded; any reply goes through pRet.
        /// </summary>
        public void OnResizeBorder(IOnResizeBorderEventArgs pOnResizeBorderArgs, ref int pRet)
        {
            if (this.m_OnResizeBorderDelegate != null)
            {
                this.m_OnResizeBorderDelegate(pOnResizeBorderArgs, ref pRet);
            }
        }

        /// <summary>
        /// Only pRet goes back to the control; pMsg, strGuidCmdGroup and lCmdID are inputs.
        /// </summary>
        public void OnTranslateAccelerator(IDispMsg pMsg, string strGuidCmdGroup, int lCmdID, ref int pRet)
        {
            if (this.m_OnTranslateAcceleratorDelegate != null)
            {
                // The argument order is kept exactly: message, command-group string, command id,
                // then pRet.
                this.m_OnTranslateAcceleratorDelegate(pMsg, strGuidCmdGroup, lCmdID, ref pRet);
            }
        }

        /// <summary>
        /// Both pstrKey and pRet are in-out. The handler may replace either one, and the control reads both
        /// after the call. A string the handler leaves untouched returns as the control passed it.
        /// </summary>
        public void OnGetOptionKeyPath(ref string pstrKey, int lReserved, ref int pRet)
        {
            if (this.m_OnGetOptionKeyPathDelegate != null)
            {
                // lReserved is forwarded by value, so nothing a receiver assigns to it goes back.
                this.m_OnGetOptionKeyPathDelegate(ref pstrKey, lReserved, ref pRet);
            }
        }

        /// <summary>
        /// strURLIn is the input string. pstrURLOut is where a handler puts a replacement, and it
        /// returns to the control along with pRet.
        /// </summary>
        public void OnTranslateUrl(int lTranslate, string strURLIn, ref string pstrURLOut, ref int pRet)
        {
            if (this.m_OnTranslateUrlDelegate != null)
            {
                // strURLIn is by value, so reassigning it inside a receiver has no effect on the
                // caller; only pstrURLOut and pRet travel back.
                this.m_OnTranslateUrlDelegate(lTranslate, strURLIn, ref pstrURLOut, ref pRet);
            }
        }

        /// <summary>
        /// Same parameter shape as OnGetOptionKeyPath but routed to its own field, so each key-path
        /// request reaches only its own subscribers.
        /// </summary>
        public void OnGetOverrideKeyPath(ref string pstrKey, int lReserved, ref int pRet)
        {
            if (this.m_OnGetOverrideKeyPathDelegate != null)
            {
                this.m_OnGetOverrideKeyPathDelegate(ref pstrKey, lReserved, ref pRet);
            }
        }

        /// <summary>
        /// ppDispatch is declared as an IDispatch reference. Whatever object a handler stores there is
        /// converted to an IDispatch pointer on the way back to the control.
        /// </summary>
        public void OnGetExternal(ref object ppDispatch, ref int pRet)
        {
            if (this.m_OnGetExternalDelegate != null)
            {
                // Storing null in ppDispatch sends a null IDispatch back to the caller.
                this.m_OnGetExternalDelegate(ref ppDispatch, ref pRet);
            }
        }

        /// <summary>
        /// pGetDropTargetArgs goes in by value; only pRet returns.
        /// </summary>
        public void OnGetDropTarget(IGetDropTargetEventArgs pGetDropTargetArgs, ref int pRet)
        {
            if (this.m_OnGetDropTargetDelegate != null)
            {
                this.m_OnGetDropTargetDelegate(pGetDropTargetArgs, ref pRet);
            }
        }

        /// <summary>
        /// Same pattern as OnGetDropTarget, with its own args interface and delegate.
        /// </summary>
        public void OnFilterDataObject(IFilterDataObjectEventArgs pFilterDataObjectArgs, ref int pRet)
        {
            if (this.m_OnFilterDataObjectDelegate != null)
            {
                this.m_OnFilterDataObjectDelegate(pFilterDataObjectArgs, ref pRet);
            }
        }

        /// <summary>
        /// pDisp goes in by value; the six ref arguments after it all return their final values to
        /// the caller.
        /// </summary>
        public void OnBeforeNavigate(object pDisp, ref object pvtURL, ref object pvtFlags, ref object pvtTargetFrameName, ref object pvtPostData, ref object pvtHeaders, ref bool pbCancel)
        {
            if (this.m_OnBeforeNavigateDelegate != null)
            {
                // Every ref is forwarded in the same position, so each value the receiver leaves
                // is the one the caller reads.
                this.m_OnBeforeNavigateDelegate(pDisp, ref pvtURL, ref pvtFlags, ref pvtTargetFrameName, ref pvtPostData, ref pvtHeaders, ref pbCancel);
            }
        }

        /// <summary>
        /// pvtURL is by reference even here, so a receiver that reassigns it changes what the
        /// caller reads back.
        /// </summary>
        public void OnNavigateComplete(object pDisp, ref object pvtURL)
        {
            if (this.m_OnNavigateCompleteDelegate != null)
            {
                this.m_OnNavigateCompleteDelegate(pDisp, ref pvtURL);
            }
        }

        /// <summary>
        /// Takes no arguments, so the delegate is only a notification.
        /// </summary>
        public void OnDownloadComplete()
        {
            if (this.m_OnDownloadCompleteDelegate != null)
            {
                this.m_OnDownloadCompleteDelegate();
            }
        }

        /// <summary>
        /// Separate from OnDownloadComplete even though both take no arguments.
        /// </summary>
        public void OnDownloadBegin()
        {
            if (this.m_OnDownloadBeginDelegate != null)
            {
                this.m_OnDownloadBeginDelegate();
            }
        }

        /// <summary>
        /// Same shape as OnNavigateComplete, with its own delegate field.
        /// </summary>
        public void OnDocumentComplete(object pDisp, ref object pvtURL)
        {
            if (this.m_OnDocumentCompleteDelegate != null)
            {
                this.m_OnDocumentCompleteDelegate(pDisp, ref pvtURL);
            }
        }

        /// <summary>
        /// The status text is forwarded as-is and may be null.
        /// </summary>
        public void OnStatusTextChange(string strText)
        {
            if (this.m_OnStatusTextChangeDelegate != null)
            {
                this.m_OnStatusTextChangeDelegate(strText);
            }
        }

        /// <summary>
        /// lCommand and bEnable are inputs only; nothing returns to the caller.
        /// </summary>
        public void OnCommandStateChange(int lCommand, bool bEnable)
        {
            if (this.m_OnCommandStateChangeDelegate != null)
            {
                this.m_OnCommandStateChangeDelegate(lCommand, bEnable);
            }
        }

        /// <summary>
        /// Both ints pass through unchecked; any ratio or range check is up to the receiver.
        /// </summary>
        public void OnProgressChange(int lProgress, int lProgressMax)
        {
            if (this.m_OnProgressChangeDelegate != null)
            {
                this.m_OnProgressChangeDelegate(lProgress, lProgressMax);
            }
        }

        /// <summary>
        /// pbCancel is the only argument and it goes back to the control. With no handler, it stays as
        /// passed in.
        /// </summary>
        public void OnFileDownload(ref bool pbCancel)
        {
            if (this.m_OnFileDownloadDelegate != null)
            {
                // With several combined targets, the last value written to pbCancel is the one the
                // caller sees.
                this.m_OnFileDownloadDelegate(ref pbCancel);
            }
        }

        /// <summary>
        /// pDisp is an input. pvtURL, pvtTargetFrameName, pvtStatusCode and pbCancel are all read back
        /// by the control once the handler returns.
        /// </summary>
        public void OnNavigateError(object pDisp, ref object pvtURL, ref object pvtTargetFrameName, ref object pvtStatusCode, ref bool pbCancel)
        {
            if (this.m_OnNavigateErrorDelegate != null)
            {
                // The order of the five arguments matches the interface, so the ref positions line
                // up with what the caller reads.
                this.m_OnNavigateErrorDelegate(pDisp, ref pvtURL, ref pvtTargetFrameName, ref pvtStatusCode, ref pbCancel);
            }
        }

        /// <summary>
        /// Both ppDisp and pbCancel are returned to the control. A handler that sets one without the other
        /// leaves the other at the control's value.
        /// </summary>
        public void OnNewWindow(ref object ppDisp, ref bool pbCancel)
        {
            if (this.m_OnNewWindowDelegate != null)
            {
                // Both refs pass through in place, so each target of a combined delegate sees the
                // previous one's values.
                this.m_OnNewWindowDelegate(ref ppDisp, ref pbCancel);
            }
        }

        /// <summary>
        /// A single bool input; no result returns.
        /// </summary>
        public void OnPrivacyImpactedStateChange(bool bPrivacyImpacted)
        {
            if (this.m_OnPrivacyImpactedStateChangeDelegate != null)
            {
                this.m_OnPrivacyImpactedStateChangeDelegate(bPrivacyImpacted);
            }
        }

        /// <summary>
        /// The VARIANT has already been unpacked into a boxed object, so the receiver has to check
        /// its type.
        /// </summary>
        public void OnSetSecureLockIcon(object vtSecureLockIcon)
        {
            if (this.m_OnSetSecureLockIconDelegate != null)
            {
                this.m_OnSetSecureLockIconDelegate(vtSecureLockIcon);
            }
        }

        /// <summary>
        /// Both sizes are in-out: if a receiver adds 16 to a width of 800, the caller reads back
        /// 816.
        /// </summary>
        public void OnClientToHostWindow(ref int pCX, ref int pCY)
        {
            if (this.m_OnClientToHostWindowDelegate != null)
            {
                this.m_OnClientToHostWindowDelegate(ref pCX, ref pCY);
            }
        }

        /// <summary>
        /// The bar and mode events from here to OnVisible each forward one bool by value and return
        /// nothing.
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

        /// <summary>
        /// OnQuit takes no arguments and only notifies.
        /// </summary>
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
        /// The property name is forwarded as a possibly null string.
        /// </summary>
        public void OnPropertyChange(string strProperty)
        {
            if (this.m_OnPropertyChangeDelegate != null)
            {
                this.m_OnPropertyChangeDelegate(strProperty);
            }
        }

        /// <summary>
        /// The title string is forwarded as received.
        /// </summary>
        public void OnTitleChange(string strTitle)
        {
            if (this.m_OnTitleChangeDelegate != null)
            {
                this.m_OnTitleChangeDelegate(strTitle);
            }
        }

        /// <summary>
        /// bIsChildWindow is an input; only pbCancel is returned to the control.
        /// </summary>
        public void OnWindowClosing(bool bIsChildWindow, ref bool pbCancel)
        {
            if (this.m_OnWindowClosingDelegate != null)
            {
                // bIsChildWindow is forwarded by value in front of the ref cancel flag, keeping
                // the interface order.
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
        /// Each placement event forwards one int by value, and the receiver cannot change the
        /// caller's copy.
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

        /// <summary>
        /// Last of the four placement events, with the same single-int pattern.
        /// </summary>
        public void OnWindowSetHeight(int lHeight)
        {
            if (this.m_OnWindowSetHeightDelegate != null)
            {
                this.m_OnWindowSetHeightDelegate(lHeight);
            }
        }

        /// <summary>
        /// pDisp arrives as the object behind the caller's IDispatch and is passed on unchanged.
        /// </summary>
        public void OnPrintTemplateInstantiation(object pDisp)
        {
            if (this.m_OnPrintTemplateInstantiationDelegate != null)
            {
                this.m_OnPrintTemplateInstantiationDelegate(pDisp);
            }
        }

        /// <summary>
        /// Same shape as OnPrintTemplateInstantiation, with its own delegate field.
        /// </summary>
        public void OnPrintTemplateTeardown(object pDisp)
        {
            if (this.m_OnPrintTemplateTeardownDelegate != null)
            {
                this.m_OnPrintTemplateTeardownDelegate(pDisp);
            }
        }

        /// <summary>
        /// ppDisp and pbCancel go back to the control, while nFlags, bstrUrlContext and bstrUrl are
        /// inputs. ppDisp crosses as an IDispatch reference, like the argument in OnGetExternal.
        /// </summary>
        public void OnNewWindow3(ref object ppDisp, ref bool pbCancel, int nFlags, string bstrUrlContext, string bstrUrl)
        {
            if (this.m_OnNewWindow3Delegate != null)
            {
                // The two refs come first and the three inputs after, matching the interface
                // order; reordering these arguments would no longer match the delegate's
                // signature.
                this.m_OnNewWindow3Delegate(ref ppDisp, ref pbCancel, nFlags, bstrUrlContext, bstrUrl);
            }
        }
    }
}
