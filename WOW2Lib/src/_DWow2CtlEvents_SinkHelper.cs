namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Sink object handed to the control's event source. FHidden keeps it out of type library
    /// browsing. ClassInterfaceType.None means COM sees only _DWow2CtlEvents, not a generated class
    /// interface, so the control can only reach it through that interface.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    public sealed class _DWow2CtlEvents_SinkHelper : _DWow2CtlEvents
    {
        /// <summary>
        /// There is one public delegate slot per event. A null slot means nobody is listening, and
        /// the matching method then returns without doing anything. Plain assignment to a slot
        /// replaces the handler held there before.
        /// </summary>
        public _DWow2CtlEvents_OnRaiseEventEventHandler m_OnRaiseEventDelegate = null;
        public _DWow2CtlEvents_OnRaiseEvent2EventHandler m_OnRaiseEvent2Delegate = null;
        public _DWow2CtlEvents_OnCharEventHandler m_OnCharDelegate = null;
        public _DWow2CtlEvents_OnKeyDownEventHandler m_OnKeyDownDelegate = null;
        public _DWow2CtlEvents_OnKeyUpEventHandler m_OnKeyUpDelegate = null;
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
        public _DWow2CtlEvents_OnNewWindow3EventHandler m_OnNewWindow3Delegate = null;
        public int m_dwCookie = 0;

        /// <summary>
        /// The constructor is internal, so only code in this assembly can create a sink.
        /// </summary>
        internal _DWow2CtlEvents_SinkHelper()
        {
        }

        /// <summary>
        /// Every method below follows the same pattern: test the slot, then forward the arguments
        /// unchanged. An exception thrown by a handler is not caught here; COM interop turns it
        /// into a failure HRESULT returned to the control.
        /// </summary>
        public void OnRaiseEvent(object a, object b, object c)
        {
            if (this.m_OnRaiseEventDelegate != null)
            {
                this.m_OnRaiseEventDelegate(a, b, c);
            }
        }

        public void OnRaiseEvent2(string a, string b)
        {
            if (this.m_OnRaiseEvent2Delegate != null)
            {
                this.m_OnRaiseEvent2Delegate(a, b);
            }
        }

        public void OnChar(short a)
        {
            if (this.m_OnCharDelegate != null)
            {
                this.m_OnCharDelegate(a);
            }
        }

        public void OnKeyDown(short a, short b)
        {
            if (this.m_OnKeyDownDelegate != null)
            {
                this.m_OnKeyDownDelegate(a, b);
            }
        }

        public void OnKeyUp(short a, short b)
        {
            if (this.m_OnKeyUpDelegate != null)
            {
                this.m_OnKeyUpDelegate(a, b);
            }
        }

        /// <summary>
        /// d is forwarded by reference, so the value the handler leaves in it is what the control
        /// reads back. With no handler attached, d keeps the value the control passed in.
        /// </summary>
        public void OnShowContextMenu(int a, int b, int c, ref int d)
        {
            if (this.m_OnShowContextMenuDelegate != null)
            {
                this.m_OnShowContextMenuDelegate(a, b, c, ref d);
            }
        }

        /// <summary>
        /// The interface argument is forwarded as is. This class keeps no reference to it once the
        /// call returns.
        /// </summary>
        public void OnGetHostInfo(IWowDocHostUiInfo a, ref int b)
        {
            if (this.m_OnGetHostInfoDelegate != null)
            {
                this.m_OnGetHostInfoDelegate(a, ref b);
            }
        }

        public void OnShowUI(IOnShowUIEventArgs a, ref int b)
        {
            if (this.m_OnShowUIDelegate != null)
            {
                this.m_OnShowUIDelegate(a, ref b);
            }
        }

        /// <summary>
        /// With no handler, a stays as the control sent it, and the control reads that value back
        /// as the result.
        /// </summary>
        public void OnHideUI(ref int a)
        {
            if (this.m_OnHideUIDelegate != null)
            {
                this.m_OnHideUIDelegate(ref a);
            }
        }

        public void OnUpdateUI(ref int a)
        {
            if (this.m_OnUpdateUIDelegate != null)
            {
                this.m_OnUpdateUIDelegate(ref a);
            }
        }

        public void OnEnableModeless(bool a, ref int b)
        {
            if (this.m_OnEnableModelessDelegate != null)
            {
                this.m_OnEnableModelessDelegate(a, ref b);
            }
        }

        public void OnDocWindowActivate(bool a, ref int b)
        {
            if (this.m_OnDocWindowActivateDelegate != null)
            {
                this.m_OnDocWindowActivateDelegate(a, ref b);
            }
        }

        public void OnFrameWindowActivate(bool a, ref int b)
        {
            if (this.m_OnFrameWindowActivateDelegate != null)
            {
                this.m_OnFrameWindowActivateDelegate(a, ref b);
            }
        }

        public void OnResizeBorder(IOnResizeBorderEventArgs a, ref int b)
        {
            if (this.m_OnResizeBorderDelegate != null)
            {
                this.m_OnResizeBorderDelegate(a, ref b);
            }
        }

        /// <summary>
        /// Only d goes back to the control; a, b and c are inputs.
        /// </summary>
        public void OnTranslateAccelerator(IDispMsg a, string b, int c, ref int d)
        {
            if (this.m_OnTranslateAcceleratorDelegate != null)
            {
                this.m_OnTranslateAcceleratorDelegate(a, b, c, ref d);
            }
        }

        /// <summary>
        /// Both a and c are in-out. The handler may replace either one, and the control reads both
        /// after the call. A string the handler leaves untouched returns as the control passed it.
        /// </summary>
        public void OnGetOptionKeyPath(ref string a, int b, ref int c)
        {
            if (this.m_OnGetOptionKeyPathDelegate != null)
            {
                this.m_OnGetOptionKeyPathDelegate(ref a, b, ref c);
            }
        }

        /// <summary>
        /// b is the input string. c is where a handler puts a replacement, and it returns to the
        /// control along with d.
        /// </summary>
        public void OnTranslateUrl(int a, string b, ref string c, ref int d)
        {
            if (this.m_OnTranslateUrlDelegate != null)
            {
                this.m_OnTranslateUrlDelegate(a, b, ref c, ref d);
            }
        }

        public void OnGetOverrideKeyPath(ref string a, int b, ref int c)
        {
            if (this.m_OnGetOverrideKeyPathDelegate != null)
            {
                this.m_OnGetOverrideKeyPathDelegate(ref a, b, ref c);
            }
        }

        /// <summary>
        /// a is declared as an IDispatch reference. Whatever object a handler stores there is
        /// converted to an IDispatch pointer on the way back to the control.
        /// </summary>
        public void OnGetExternal(ref object a, ref int b)
        {
            if (this.m_OnGetExternalDelegate != null)
            {
                this.m_OnGetExternalDelegate(ref a, ref b);
            }
        }

        public void OnGetDropTarget(IGetDropTargetEventArgs a, ref int b)
        {
            if (this.m_OnGetDropTargetDelegate != null)
            {
                this.m_OnGetDropTargetDelegate(a, ref b);
            }
        }

        public void OnFilterDataObject(IFilterDataObjectEventArgs a, ref int b)
        {
            if (this.m_OnFilterDataObjectDelegate != null)
            {
                this.m_OnFilterDataObjectDelegate(a, ref b);
            }
        }

        /// <summary>
        /// The control reads all six ref arguments back after the call. A handler that reassigns
        /// any of them changes what the control sees, and leaving them alone returns the control's
        /// own values.
        /// </summary>
        public void OnBeforeNavigate(object a, ref object b, ref object c, ref object d, ref object e, ref object f, ref bool g)
        {
            if (this.m_OnBeforeNavigateDelegate != null)
            {
                this.m_OnBeforeNavigateDelegate(a, ref b, ref c, ref d, ref e, ref f, ref g);
            }
        }

        public void OnNavigateComplete(object a, ref object b)
        {
            if (this.m_OnNavigateCompleteDelegate != null)
            {
                this.m_OnNavigateCompleteDelegate(a, ref b);
            }
        }

        /// <summary>
        /// This event has no arguments, so the call only signals that the event happened.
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

        public void OnDocumentComplete(object a, ref object b)
        {
            if (this.m_OnDocumentCompleteDelegate != null)
            {
                this.m_OnDocumentCompleteDelegate(a, ref b);
            }
        }

        public void OnStatusTextChange(string a)
        {
            if (this.m_OnStatusTextChangeDelegate != null)
            {
                this.m_OnStatusTextChangeDelegate(a);
            }
        }

        public void OnCommandStateChange(int a, bool b)
        {
            if (this.m_OnCommandStateChangeDelegate != null)
            {
                this.m_OnCommandStateChangeDelegate(a, b);
            }
        }

        public void OnProgressChange(int a, int b)
        {
            if (this.m_OnProgressChangeDelegate != null)
            {
                this.m_OnProgressChangeDelegate(a, b);
            }
        }

        /// <summary>
        /// a is the only argument and it goes back to the control. With no handler, it stays as
        /// passed in.
        /// </summary>
        public void OnFileDownload(ref bool a)
        {
            if (this.m_OnFileDownloadDelegate != null)
            {
                this.m_OnFileDownloadDelegate(ref a);
            }
        }

        /// <summary>
        /// a is an input. b, c, d and e are all read back by the control once the handler returns.
        /// </summary>
        public void OnNavigateError(object a, ref object b, ref object c, ref object d, ref bool e)
        {
            if (this.m_OnNavigateErrorDelegate != null)
            {
                this.m_OnNavigateErrorDelegate(a, ref b, ref c, ref d, ref e);
            }
        }

        /// <summary>
        /// Both a and b are returned to the control. A handler that sets one without the other
        /// leaves the other at the control's value.
        /// </summary>
        public void OnNewWindow(ref object a, ref bool b)
        {
            if (this.m_OnNewWindowDelegate != null)
            {
                this.m_OnNewWindowDelegate(ref a, ref b);
            }
        }

        public void OnPrivacyImpactedStateChange(bool a)
        {
            if (this.m_OnPrivacyImpactedStateChangeDelegate != null)
            {
                this.m_OnPrivacyImpactedStateChangeDelegate(a);
            }
        }

        public void OnSetSecureLockIcon(object a)
        {
            if (this.m_OnSetSecureLockIconDelegate != null)
            {
                this.m_OnSetSecureLockIconDelegate(a);
            }
        }

        /// <summary>
        /// Both values are in-out. A handler adjusts them in place, and the control reads the
        /// adjusted pair.
        /// </summary>
        public void OnClientToHostWindow(ref int a, ref int b)
        {
            if (this.m_OnClientToHostWindowDelegate != null)
            {
                this.m_OnClientToHostWindowDelegate(ref a, ref b);
            }
        }

        public void OnFullScreen(bool a)
        {
            if (this.m_OnFullScreenDelegate != null)
            {
                this.m_OnFullScreenDelegate(a);
            }
        }

        public void OnMenuBar(bool a)
        {
            if (this.m_OnMenuBarDelegate != null)
            {
                this.m_OnMenuBarDelegate(a);
            }
        }

        public void OnQuit()
        {
            if (this.m_OnQuitDelegate != null)
            {
                this.m_OnQuitDelegate();
            }
        }

        public void OnTheaterMode(bool a)
        {
            if (this.m_OnTheaterModeDelegate != null)
            {
                this.m_OnTheaterModeDelegate(a);
            }
        }

        public void OnToolBar(bool a)
        {
            if (this.m_OnToolBarDelegate != null)
            {
                this.m_OnToolBarDelegate(a);
            }
        }

        public void OnStatusBar(bool a)
        {
            if (this.m_OnStatusBarDelegate != null)
            {
                this.m_OnStatusBarDelegate(a);
            }
        }

        public void OnVisible(bool a)
        {
            if (this.m_OnVisibleDelegate != null)
            {
                this.m_OnVisibleDelegate(a);
            }
        }

        public void OnPropertyChange(string a)
        {
            if (this.m_OnPropertyChangeDelegate != null)
            {
                this.m_OnPropertyChangeDelegate(a);
            }
        }

        public void OnTitleChange(string a)
        {
            if (this.m_OnTitleChangeDelegate != null)
            {
                this.m_OnTitleChangeDelegate(a);
            }
        }

        /// <summary>
        /// a is an input; only b is returned to the control.
        /// </summary>
        public void OnWindowClosing(bool a, ref bool b)
        {
            if (this.m_OnWindowClosingDelegate != null)
            {
                this.m_OnWindowClosingDelegate(a, ref b);
            }
        }

        public void OnWindowSetResizable(bool a)
        {
            if (this.m_OnWindowSetResizableDelegate != null)
            {
                this.m_OnWindowSetResizableDelegate(a);
            }
        }

        /// <summary>
        /// The window position and size events each carry a single int and return nothing. A
        /// handler cannot refuse or alter the value through this call.
        /// </summary>
        public void OnWindowSetLeft(int a)
        {
            if (this.m_OnWindowSetLeftDelegate != null)
            {
                this.m_OnWindowSetLeftDelegate(a);
            }
        }

        public void OnWindowSetTop(int a)
        {
            if (this.m_OnWindowSetTopDelegate != null)
            {
                this.m_OnWindowSetTopDelegate(a);
            }
        }

        public void OnWindowSetWidth(int a)
        {
            if (this.m_OnWindowSetWidthDelegate != null)
            {
                this.m_OnWindowSetWidthDelegate(a);
            }
        }

        public void OnWindowSetHeight(int a)
        {
            if (this.m_OnWindowSetHeightDelegate != null)
            {
                this.m_OnWindowSetHeightDelegate(a);
            }
        }

        public void OnPrintTemplateInstantiation(object a)
        {
            if (this.m_OnPrintTemplateInstantiationDelegate != null)
            {
                this.m_OnPrintTemplateInstantiationDelegate(a);
            }
        }

        public void OnPrintTemplateTeardown(object a)
        {
            if (this.m_OnPrintTemplateTeardownDelegate != null)
            {
                this.m_OnPrintTemplateTeardownDelegate(a);
            }
        }

        /// <summary>
        /// a and b go back to the control, while c, d and e are inputs. a crosses as an IDispatch
        /// reference, like the argument in OnGetExternal.
        /// </summary>
        public void OnNewWindow3(ref object a, ref bool b, int c, string d, string e)
        {
            if (this.m_OnNewWindow3Delegate != null)
            {
                this.m_OnNewWindow3Delegate(ref a, ref b, c, d, e);
            }
        }
    }
}
