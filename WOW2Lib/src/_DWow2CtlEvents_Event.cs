/*
 * Exposes the control's outgoing notifications as ordinary .NET events. Code holding a WOW2Ctl,
 * which inherits this interface, can attach handlers with += and detach them with -=. Each event's
 * delegate matches one _DWow2CtlEvents_SinkHelper method, and that method calls the delegate with
 * its own arguments, ref ones included. A handler therefore sees exactly what the control sent,
 * and any ref value it assigns is what the control reads back.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// .NET face of the _DWow2CtlEvents source: one event per member, each with the matching
    /// _DWow2CtlEvents_*EventHandler delegate. ComEventInterface names the provider that turns an
    /// add or remove on a WOW2Ctl object into Advise and Unadvise calls on the control's connection
    /// point.
    /// </summary>
    [ComEventInterface(typeof(_DWow2CtlEvents), typeof(_DWow2CtlEvents_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface _DWow2CtlEvents_Event
    {
        /// <summary>
        /// OnRaiseEvent passes an object and two loosely typed values, and OnRaiseEvent2 passes two
        /// strings. Neither sends anything back to the control.
        /// </summary>
        event _DWow2CtlEvents_OnRaiseEventEventHandler OnRaiseEvent;
        event _DWow2CtlEvents_OnRaiseEvent2EventHandler OnRaiseEvent2;
        event _DWow2CtlEvents_OnCharEventHandler OnChar;
        event _DWow2CtlEvents_OnKeyDownEventHandler OnKeyDown;
        event _DWow2CtlEvents_OnKeyUpEventHandler OnKeyUp;
        /// <summary>
        /// From OnShowContextMenu through OnFilterDataObject, each delegate ends with ref int pRet,
        /// and the number a handler leaves there is the control's answer. A handler that does not
        /// assign it returns the control's own value.
        /// </summary>
        event _DWow2CtlEvents_OnShowContextMenuEventHandler OnShowContextMenu;
        event _DWow2CtlEvents_OnGetHostInfoEventHandler OnGetHostInfo;
        event _DWow2CtlEvents_OnShowUIEventHandler OnShowUI;
        event _DWow2CtlEvents_OnHideUIEventHandler OnHideUI;
        event _DWow2CtlEvents_OnUpdateUIEventHandler OnUpdateUI;
        event _DWow2CtlEvents_OnEnableModelessEventHandler OnEnableModeless;
        event _DWow2CtlEvents_OnDocWindowActivateEventHandler OnDocWindowActivate;
        event _DWow2CtlEvents_OnFrameWindowActivateEventHandler OnFrameWindowActivate;
        event _DWow2CtlEvents_OnResizeBorderEventHandler OnResizeBorder;
        event _DWow2CtlEvents_OnTranslateAcceleratorEventHandler OnTranslateAccelerator;
        /// <summary>
        /// Both key path events also pass the key string by reference, so a handler can return a
        /// different string along with pRet.
        /// </summary>
        event _DWow2CtlEvents_OnGetOptionKeyPathEventHandler OnGetOptionKeyPath;
        event _DWow2CtlEvents_OnTranslateUrlEventHandler OnTranslateUrl;
        event _DWow2CtlEvents_OnGetOverrideKeyPathEventHandler OnGetOverrideKeyPath;
        event _DWow2CtlEvents_OnGetExternalEventHandler OnGetExternal;
        event _DWow2CtlEvents_OnGetDropTargetEventHandler OnGetDropTarget;
        event _DWow2CtlEvents_OnFilterDataObjectEventHandler OnFilterDataObject;
        /// <summary>
        /// OnBeforeNavigate, OnFileDownload, OnNavigateError, OnNewWindow, OnWindowClosing and
        /// OnNewWindow3 each carry a ref bool pbCancel, which the control reads after the handler
        /// returns.
        /// </summary>
        event _DWow2CtlEvents_OnBeforeNavigateEventHandler OnBeforeNavigate;
        event _DWow2CtlEvents_OnNavigateCompleteEventHandler OnNavigateComplete;
        /// <summary>
        /// From OnDownloadComplete through OnProgressChange, only OnDocumentComplete passes
        /// anything by reference (its pvtURL); the rest are one-way.
        /// </summary>
        event _DWow2CtlEvents_OnDownloadCompleteEventHandler OnDownloadComplete;
        event _DWow2CtlEvents_OnDownloadBeginEventHandler OnDownloadBegin;
        event _DWow2CtlEvents_OnDocumentCompleteEventHandler OnDocumentComplete;
        event _DWow2CtlEvents_OnStatusTextChangeEventHandler OnStatusTextChange;
        event _DWow2CtlEvents_OnCommandStateChangeEventHandler OnCommandStateChange;
        event _DWow2CtlEvents_OnProgressChangeEventHandler OnProgressChange;
        event _DWow2CtlEvents_OnFileDownloadEventHandler OnFileDownload;
        event _DWow2CtlEvents_OnNavigateErrorEventHandler OnNavigateError;
        /// <summary>
        /// OnNewWindow and OnNewWindow3 let a handler supply an object through ref ppDisp. Leaving
        /// it unset hands back whatever the control passed in.
        /// </summary>
        event _DWow2CtlEvents_OnNewWindowEventHandler OnNewWindow;
        event _DWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler OnPrivacyImpactedStateChange;
        event _DWow2CtlEvents_OnSetSecureLockIconEventHandler OnSetSecureLockIcon;
        event _DWow2CtlEvents_OnClientToHostWindowEventHandler OnClientToHostWindow;
        /// <summary>
        /// From OnFullScreen through OnPrintTemplateTeardown, every event except OnWindowClosing
        /// passes all its arguments by value.
        /// </summary>
        event _DWow2CtlEvents_OnFullScreenEventHandler OnFullScreen;
        event _DWow2CtlEvents_OnMenuBarEventHandler OnMenuBar;
        event _DWow2CtlEvents_OnQuitEventHandler OnQuit;
        event _DWow2CtlEvents_OnTheaterModeEventHandler OnTheaterMode;
        event _DWow2CtlEvents_OnToolBarEventHandler OnToolBar;
        event _DWow2CtlEvents_OnStatusBarEventHandler OnStatusBar;
        event _DWow2CtlEvents_OnVisibleEventHandler OnVisible;
        event _DWow2CtlEvents_OnPropertyChangeEventHandler OnPropertyChange;
        event _DWow2CtlEvents_OnTitleChangeEventHandler OnTitleChange;
        event _DWow2CtlEvents_OnWindowClosingEventHandler OnWindowClosing;
        event _DWow2CtlEvents_OnWindowSetResizableEventHandler OnWindowSetResizable;
        event _DWow2CtlEvents_OnWindowSetLeftEventHandler OnWindowSetLeft;
        event _DWow2CtlEvents_OnWindowSetTopEventHandler OnWindowSetTop;
        event _DWow2CtlEvents_OnWindowSetWidthEventHandler OnWindowSetWidth;
        event _DWow2CtlEvents_OnWindowSetHeightEventHandler OnWindowSetHeight;
        event _DWow2CtlEvents_OnPrintTemplateInstantiationEventHandler OnPrintTemplateInstantiation;
        event _DWow2CtlEvents_OnPrintTemplateTeardownEventHandler OnPrintTemplateTeardown;
        event _DWow2CtlEvents_OnNewWindow3EventHandler OnNewWindow3;
    }
}
