/*
 * Completes the provider named by the ComEventInterface attribute. Each event of
 * _DWow2CtlEvents_Event is implemented explicitly and passes the handler straight to an add_ or
 * remove_ method of the same name. Teardown runs through Finalize, which holds the provider's
 * monitor while it unadvises each sink in m_aEventSinkHelpers, releases the connection point and
 * clears both fields. Because the fields are cleared, a repeat call finds nothing to do.
 */
namespace WOW2Lib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    /// <summary>
    /// The rest of _DWow2CtlEvents_EventProvider: the events of _DWow2CtlEvents_Event, each handing
    /// its handler to the add_ or remove_ method of the same name, and the Finalize that Dispose
    /// calls.
    /// </summary>
    internal sealed partial class _DWow2CtlEvents_EventProvider
    {
        /// <summary>
        /// The events are implemented explicitly, so they can be reached only through a
        /// _DWow2CtlEvents_Event reference and not through the provider's own type. An explicit
        /// event must spell out both accessors, which is why every line has an add and a remove.
        /// </summary>
        event _DWow2CtlEvents_OnRaiseEventEventHandler _DWow2CtlEvents_Event.OnRaiseEvent { add { this.add_OnRaiseEvent(value); } remove { this.remove_OnRaiseEvent(value); } }
        event _DWow2CtlEvents_OnRaiseEvent2EventHandler _DWow2CtlEvents_Event.OnRaiseEvent2 { add { this.add_OnRaiseEvent2(value); } remove { this.remove_OnRaiseEvent2(value); } }
        event _DWow2CtlEvents_OnCharEventHandler _DWow2CtlEvents_Event.OnChar { add { this.add_OnChar(value); } remove { this.remove_OnChar(value); } }
        event _DWow2CtlEvents_OnKeyDownEventHandler _DWow2CtlEvents_Event.OnKeyDown { add { this.add_OnKeyDown(value); } remove { this.remove_OnKeyDown(value); } }
        event _DWow2CtlEvents_OnKeyUpEventHandler _DWow2CtlEvents_Event.OnKeyUp { add { this.add_OnKeyUp(value); } remove { this.remove_OnKeyUp(value); } }
        event _DWow2CtlEvents_OnShowContextMenuEventHandler _DWow2CtlEvents_Event.OnShowContextMenu { add { this.add_OnShowContextMenu(value); } remove { this.remove_OnShowContextMenu(value); } }
        /// <summary>
        /// Whatever delegate the caller supplies, null included, reaches add_ or remove_ unchanged.
        /// No accessor here checks or wraps it.
        /// </summary>
        event _DWow2CtlEvents_OnGetHostInfoEventHandler _DWow2CtlEvents_Event.OnGetHostInfo { add { this.add_OnGetHostInfo(value); } remove { this.remove_OnGetHostInfo(value); } }
        event _DWow2CtlEvents_OnShowUIEventHandler _DWow2CtlEvents_Event.OnShowUI { add { this.add_OnShowUI(value); } remove { this.remove_OnShowUI(value); } }
        event _DWow2CtlEvents_OnHideUIEventHandler _DWow2CtlEvents_Event.OnHideUI { add { this.add_OnHideUI(value); } remove { this.remove_OnHideUI(value); } }
        event _DWow2CtlEvents_OnUpdateUIEventHandler _DWow2CtlEvents_Event.OnUpdateUI { add { this.add_OnUpdateUI(value); } remove { this.remove_OnUpdateUI(value); } }
        event _DWow2CtlEvents_OnEnableModelessEventHandler _DWow2CtlEvents_Event.OnEnableModeless { add { this.add_OnEnableModeless(value); } remove { this.remove_OnEnableModeless(value); } }
        event _DWow2CtlEvents_OnDocWindowActivateEventHandler _DWow2CtlEvents_Event.OnDocWindowActivate { add { this.add_OnDocWindowActivate(value); } remove { this.remove_OnDocWindowActivate(value); } }
        event _DWow2CtlEvents_OnFrameWindowActivateEventHandler _DWow2CtlEvents_Event.OnFrameWindowActivate { add { this.add_OnFrameWindowActivate(value); } remove { this.remove_OnFrameWindowActivate(value); } }
        event _DWow2CtlEvents_OnResizeBorderEventHandler _DWow2CtlEvents_Event.OnResizeBorder { add { this.add_OnResizeBorder(value); } remove { this.remove_OnResizeBorder(value); } }
        event _DWow2CtlEvents_OnTranslateAcceleratorEventHandler _DWow2CtlEvents_Event.OnTranslateAccelerator { add { this.add_OnTranslateAccelerator(value); } remove { this.remove_OnTranslateAccelerator(value); } }
        event _DWow2CtlEvents_OnGetOptionKeyPathEventHandler _DWow2CtlEvents_Event.OnGetOptionKeyPath { add { this.add_OnGetOptionKeyPath(value); } remove { this.remove_OnGetOptionKeyPath(value); } }
        event _DWow2CtlEvents_OnTranslateUrlEventHandler _DWow2CtlEvents_Event.OnTranslateUrl { add { this.add_OnTranslateUrl(value); } remove { this.remove_OnTranslateUrl(value); } }
        event _DWow2CtlEvents_OnGetOverrideKeyPathEventHandler _DWow2CtlEvents_Event.OnGetOverrideKeyPath { add { this.add_OnGetOverrideKeyPath(value); } remove { this.remove_OnGetOverrideKeyPath(value); } }
        event _DWow2CtlEvents_OnGetExternalEventHandler _DWow2CtlEvents_Event.OnGetExternal { add { this.add_OnGetExternal(value); } remove { this.remove_OnGetExternal(value); } }
        event _DWow2CtlEvents_OnGetDropTargetEventHandler _DWow2CtlEvents_Event.OnGetDropTarget { add { this.add_OnGetDropTarget(value); } remove { this.remove_OnGetDropTarget(value); } }
        event _DWow2CtlEvents_OnFilterDataObjectEventHandler _DWow2CtlEvents_Event.OnFilterDataObject { add { this.add_OnFilterDataObject(value); } remove { this.remove_OnFilterDataObject(value); } }
        /// <summary>
        /// None of these accessors takes a lock. The only lock in this part of the class is the one
        /// Finalize takes on this.
        /// </summary>
        event _DWow2CtlEvents_OnBeforeNavigateEventHandler _DWow2CtlEvents_Event.OnBeforeNavigate { add { this.add_OnBeforeNavigate(value); } remove { this.remove_OnBeforeNavigate(value); } }
        event _DWow2CtlEvents_OnNavigateCompleteEventHandler _DWow2CtlEvents_Event.OnNavigateComplete { add { this.add_OnNavigateComplete(value); } remove { this.remove_OnNavigateComplete(value); } }
        event _DWow2CtlEvents_OnDownloadCompleteEventHandler _DWow2CtlEvents_Event.OnDownloadComplete { add { this.add_OnDownloadComplete(value); } remove { this.remove_OnDownloadComplete(value); } }
        event _DWow2CtlEvents_OnDownloadBeginEventHandler _DWow2CtlEvents_Event.OnDownloadBegin { add { this.add_OnDownloadBegin(value); } remove { this.remove_OnDownloadBegin(value); } }
        event _DWow2CtlEvents_OnDocumentCompleteEventHandler _DWow2CtlEvents_Event.OnDocumentComplete { add { this.add_OnDocumentComplete(value); } remove { this.remove_OnDocumentComplete(value); } }
        event _DWow2CtlEvents_OnStatusTextChangeEventHandler _DWow2CtlEvents_Event.OnStatusTextChange { add { this.add_OnStatusTextChange(value); } remove { this.remove_OnStatusTextChange(value); } }
        event _DWow2CtlEvents_OnCommandStateChangeEventHandler _DWow2CtlEvents_Event.OnCommandStateChange { add { this.add_OnCommandStateChange(value); } remove { this.remove_OnCommandStateChange(value); } }
        event _DWow2CtlEvents_OnProgressChangeEventHandler _DWow2CtlEvents_Event.OnProgressChange { add { this.add_OnProgressChange(value); } remove { this.remove_OnProgressChange(value); } }
        event _DWow2CtlEvents_OnFileDownloadEventHandler _DWow2CtlEvents_Event.OnFileDownload { add { this.add_OnFileDownload(value); } remove { this.remove_OnFileDownload(value); } }
        event _DWow2CtlEvents_OnNavigateErrorEventHandler _DWow2CtlEvents_Event.OnNavigateError { add { this.add_OnNavigateError(value); } remove { this.remove_OnNavigateError(value); } }
        event _DWow2CtlEvents_OnNewWindowEventHandler _DWow2CtlEvents_Event.OnNewWindow { add { this.add_OnNewWindow(value); } remove { this.remove_OnNewWindow(value); } }
        event _DWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler _DWow2CtlEvents_Event.OnPrivacyImpactedStateChange { add { this.add_OnPrivacyImpactedStateChange(value); } remove { this.remove_OnPrivacyImpactedStateChange(value); } }
        event _DWow2CtlEvents_OnSetSecureLockIconEventHandler _DWow2CtlEvents_Event.OnSetSecureLockIcon { add { this.add_OnSetSecureLockIcon(value); } remove { this.remove_OnSetSecureLockIcon(value); } }
        event _DWow2CtlEvents_OnClientToHostWindowEventHandler _DWow2CtlEvents_Event.OnClientToHostWindow { add { this.add_OnClientToHostWindow(value); } remove { this.remove_OnClientToHostWindow(value); } }
        event _DWow2CtlEvents_OnFullScreenEventHandler _DWow2CtlEvents_Event.OnFullScreen { add { this.add_OnFullScreen(value); } remove { this.remove_OnFullScreen(value); } }
        event _DWow2CtlEvents_OnMenuBarEventHandler _DWow2CtlEvents_Event.OnMenuBar { add { this.add_OnMenuBar(value); } remove { this.remove_OnMenuBar(value); } }
        event _DWow2CtlEvents_OnQuitEventHandler _DWow2CtlEvents_Event.OnQuit { add { this.add_OnQuit(value); } remove { this.remove_OnQuit(value); } }
        event _DWow2CtlEvents_OnTheaterModeEventHandler _DWow2CtlEvents_Event.OnTheaterMode { add { this.add_OnTheaterMode(value); } remove { this.remove_OnTheaterMode(value); } }
        event _DWow2CtlEvents_OnToolBarEventHandler _DWow2CtlEvents_Event.OnToolBar { add { this.add_OnToolBar(value); } remove { this.remove_OnToolBar(value); } }
        event _DWow2CtlEvents_OnStatusBarEventHandler _DWow2CtlEvents_Event.OnStatusBar { add { this.add_OnStatusBar(value); } remove { this.remove_OnStatusBar(value); } }
        event _DWow2CtlEvents_OnVisibleEventHandler _DWow2CtlEvents_Event.OnVisible { add { this.add_OnVisible(value); } remove { this.remove_OnVisible(value); } }
        event _DWow2CtlEvents_OnPropertyChangeEventHandler _DWow2CtlEvents_Event.OnPropertyChange { add { this.add_OnPropertyChange(value); } remove { this.remove_OnPropertyChange(value); } }
        event _DWow2CtlEvents_OnTitleChangeEventHandler _DWow2CtlEvents_Event.OnTitleChange { add { this.add_OnTitleChange(value); } remove { this.remove_OnTitleChange(value); } }
        event _DWow2CtlEvents_OnWindowClosingEventHandler _DWow2CtlEvents_Event.OnWindowClosing { add { this.add_OnWindowClosing(value); } remove { this.remove_OnWindowClosing(value); } }
        event _DWow2CtlEvents_OnWindowSetResizableEventHandler _DWow2CtlEvents_Event.OnWindowSetResizable { add { this.add_OnWindowSetResizable(value); } remove { this.remove_OnWindowSetResizable(value); } }
        event _DWow2CtlEvents_OnWindowSetLeftEventHandler _DWow2CtlEvents_Event.OnWindowSetLeft { add { this.add_OnWindowSetLeft(value); } remove { this.remove_OnWindowSetLeft(value); } }
        event _DWow2CtlEvents_OnWindowSetTopEventHandler _DWow2CtlEvents_Event.OnWindowSetTop { add { this.add_OnWindowSetTop(value); } remove { this.remove_OnWindowSetTop(value); } }
        event _DWow2CtlEvents_OnWindowSetWidthEventHandler _DWow2CtlEvents_Event.OnWindowSetWidth { add { this.add_OnWindowSetWidth(value); } remove { this.remove_OnWindowSetWidth(value); } }
        event _DWow2CtlEvents_OnWindowSetHeightEventHandler _DWow2CtlEvents_Event.OnWindowSetHeight { add { this.add_OnWindowSetHeight(value); } remove { this.remove_OnWindowSetHeight(value); } }
        event _DWow2CtlEvents_OnPrintTemplateInstantiationEventHandler _DWow2CtlEvents_Event.OnPrintTemplateInstantiation { add { this.add_OnPrintTemplateInstantiation(value); } remove { this.remove_OnPrintTemplateInstantiation(value); } }
        event _DWow2CtlEvents_OnPrintTemplateTeardownEventHandler _DWow2CtlEvents_Event.OnPrintTemplateTeardown { add { this.add_OnPrintTemplateTeardown(value); } remove { this.remove_OnPrintTemplateTeardown(value); } }
        /// <summary>
        /// OnNewWindow3 closes the list of 53 pairs, one for each event in _DWow2CtlEvents_Event.
        /// An event added to that interface needs a matching explicit implementation here, or this
        /// class no longer compiles.
        /// </summary>
        event _DWow2CtlEvents_OnNewWindow3EventHandler _DWow2CtlEvents_Event.OnNewWindow3 { add { this.add_OnNewWindow3(value); } remove { this.remove_OnNewWindow3(value); } }

#pragma warning disable CS0465 // Dispose calls this by name; C# lets no class override object.Finalize.
        /// <summary>
        /// Unadvises every sink still registered and lets go of the connection point. Dispose
        /// calls it; it is a plain method, not the GC's finalizer.
        /// </summary>
        private void Finalize()
#pragma warning restore CS0465
        {
            // Taking the provider's monitor first keeps any other code that locks on this provider
            // from running while the sink list is walked and the fields are cleared. Monitor is
            // reentrant, so a thread that already holds the lock can still enter.
            Monitor.Enter(this);
            // The try block opens only after Enter has succeeded, so the finally releases only a
            // lock this call actually took.
            try
            {
                // A null connection point means there is nothing to detach, either because none
                // was stored or because an earlier call already tore it down. In that case the
                // method only takes and releases the lock, so a second Finalize after a complete
                // one does nothing.
                if (this.m_ConnectionPoint != null)
                {
                    // Each helper carries the cookie it got when it was advised. With two sinks
                    // holding cookies 3 and 7, for example, the loop calls Unadvise(3) and then
                    // Unadvise(7), in list order.
                    foreach (_DWow2CtlEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        // If Unadvise throws, the loop stops there. Later sinks stay advised, the
                        // connection point is neither released nor cleared, and the exception
                        // leaves the method after the finally unlocks.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    // The release comes only after every Unadvise, because those calls need the
                    // live connection point. It decrements the runtime-callable wrapper's
                    // reference count for that connection point.
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    // Clearing the field is what makes a later call skip the whole block, so the
                    // same cookies are never unadvised twice.
                    this.m_ConnectionPoint = null;
                    // Dropping the list also drops the provider's references to the sink helpers
                    // and to the handler delegates in their slots, so they can be collected if
                    // nothing else holds them.
                    this.m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                // Exit sits in finally so the monitor is released on every path, including an
                // exception from Unadvise or ReleaseComObject. Without it, other threads that lock
                // this provider would wait forever.
                Monitor.Exit(this);
            }
        }
    }
}
