namespace WOW2Lib
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Event interface the control raises into. Each event reaches the sink through IDispatch under
    /// its DispId, so these numbers must stay equal to the ones the control sends. If one is
    /// changed, that event no longer reaches its handler.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), Guid("275E9B19-225B-4F1B-B2CA-AC34927744AA")]
    public interface _DWow2CtlEvents
    {
        /// <summary>
        /// The three arguments are marshaled as VARIANTs (UnmanagedType.Struct). A handler receives
        /// boxed values whose runtime types are decided by the control.
        /// </summary>
        [DispId(-2)]
        void OnRaiseEvent([MarshalAs(UnmanagedType.Struct)] object a, [MarshalAs(UnmanagedType.Struct)] object b, [MarshalAs(UnmanagedType.Struct)] object c);
        [DispId(-605)]
        void OnRaiseEvent2(string a, string b);
        [DispId(-606)]
        void OnChar(short a);
        [DispId(-603)]
        void OnKeyDown(short a, short b);
        [DispId(-602)]
        void OnKeyUp(short a, short b);
        /// <summary>
        /// The last parameter is passed by reference, so whatever the handler leaves in it goes
        /// back to the control when the call returns. The same holds for every ref parameter in
        /// this interface.
        /// </summary>
        [DispId(-607)]
        void OnShowContextMenu(int a, int b, int c, ref int d);
        [DispId(-608)]
        void OnGetHostInfo([MarshalAs(UnmanagedType.Interface)] IWowDocHostUiInfo a, ref int b);
        [DispId(-609)]
        void OnShowUI([MarshalAs(UnmanagedType.Interface)] IOnShowUIEventArgs a, ref int b);
        [DispId(-610)]
        void OnHideUI(ref int a);
        [DispId(-611)]
        void OnUpdateUI(ref int a);
        /// <summary>
        /// VariantBool marshals as a COM VARIANT_BOOL, where true is -1 and false is 0, not as a
        /// four-byte Win32 BOOL.
        /// </summary>
        [DispId(-618)]
        void OnEnableModeless([MarshalAs(UnmanagedType.VariantBool)] bool a, ref int b);
        [DispId(-616)]
        void OnDocWindowActivate([MarshalAs(UnmanagedType.VariantBool)] bool a, ref int b);
        [DispId(-617)]
        void OnFrameWindowActivate([MarshalAs(UnmanagedType.VariantBool)] bool a, ref int b);
        [DispId(-621)]
        void OnResizeBorder([MarshalAs(UnmanagedType.Interface)] IOnResizeBorderEventArgs a, ref int b);
        [DispId(-622)]
        void OnTranslateAccelerator([MarshalAs(UnmanagedType.Interface)] IDispMsg a, string b, int c, ref int d);
        [DispId(-623)]
        void OnGetOptionKeyPath(ref string a, int b, ref int c);
        [DispId(-624)]
        void OnTranslateUrl(int a, string b, ref string c, ref int d);
        [DispId(-625)]
        void OnGetOverrideKeyPath(ref string a, int b, ref int c);
        [DispId(-626)]
        void OnGetExternal([MarshalAs(UnmanagedType.IDispatch)] ref object a, ref int b);
        [DispId(-627)]
        void OnGetDropTarget([MarshalAs(UnmanagedType.Interface)] IGetDropTargetEventArgs a, ref int b);
        [DispId(-628)]
        void OnFilterDataObject([MarshalAs(UnmanagedType.Interface)] IFilterDataObjectEventArgs a, ref int b);
        /// <summary>
        /// Only the first argument is input-only. The other six, including the trailing bool, are
        /// returned to the control after the call.
        /// </summary>
        [DispId(0x67)]
        void OnBeforeNavigate([MarshalAs(UnmanagedType.IDispatch)] object a, ref object b, ref object c, ref object d, ref object e, ref object f, ref bool g);
        [DispId(0x69)]
        void OnNavigateComplete([MarshalAs(UnmanagedType.IDispatch)] object a, ref object b);
        [DispId(0x6a)]
        void OnDownloadComplete();
        [DispId(0x68)]
        void OnDownloadBegin();
        [DispId(0x103)]
        void OnDocumentComplete([MarshalAs(UnmanagedType.IDispatch)] object a, ref object b);
        /// <summary>
        /// BStr strings cross as length-prefixed COM strings. A null BSTR from the control arrives
        /// here as a null string.
        /// </summary>
        [DispId(0x66)]
        void OnStatusTextChange([MarshalAs(UnmanagedType.BStr)] string a);
        [DispId(0x69)]
        void OnCommandStateChange(int a, [MarshalAs(UnmanagedType.VariantBool)] bool b);
        [DispId(0x6c)]
        void OnProgressChange(int a, int b);
        [DispId(0x6e)]
        void OnFileDownload(ref bool a);
        [DispId(0x6f)]
        void OnNavigateError([MarshalAs(UnmanagedType.IDispatch)] object a, ref object b, ref object c, ref object d, ref bool e);
        [DispId(0x71)]
        void OnNewWindow(ref object a, ref bool b);
        [DispId(0x106)]
        void OnPrivacyImpactedStateChange([MarshalAs(UnmanagedType.VariantBool)] bool a);
        [DispId(0x107)]
        void OnSetSecureLockIcon(object a);
        [DispId(-601)]
        void OnClientToHostWindow(ref int a, ref int b);
        [DispId(-604)]
        void OnFullScreen([MarshalAs(UnmanagedType.VariantBool)] bool a);
        [DispId(-613)]
        void OnMenuBar([MarshalAs(UnmanagedType.VariantBool)] bool a);
        [DispId(-612)]
        void OnQuit();
        [DispId(-615)]
        void OnTheaterMode([MarshalAs(UnmanagedType.VariantBool)] bool a);
        [DispId(-619)]
        void OnToolBar([MarshalAs(UnmanagedType.VariantBool)] bool a);
        [DispId(-620)]
        void OnStatusBar([MarshalAs(UnmanagedType.VariantBool)] bool a);
        [DispId(-614)]
        void OnVisible([MarshalAs(UnmanagedType.VariantBool)] bool a);
        [DispId(0x272)]
        void OnPropertyChange([MarshalAs(UnmanagedType.BStr)] string a);
        [DispId(0x275)]
        void OnTitleChange([MarshalAs(UnmanagedType.BStr)] string a);
        [DispId(0x276)]
        void OnWindowClosing([MarshalAs(UnmanagedType.VariantBool)] bool a, ref bool b);
        [DispId(0x277)]
        void OnWindowSetResizable([MarshalAs(UnmanagedType.VariantBool)] bool a);
        [DispId(0x279)]
        void OnWindowSetLeft(int a);
        [DispId(0x278)]
        void OnWindowSetTop(int a);
        [DispId(0x27a)]
        void OnWindowSetWidth(int a);
        [DispId(0x27b)]
        void OnWindowSetHeight(int a);
        /// <summary>
        /// 650 is 0x28A, the id just before OnPrintTemplateTeardown's 0x28B.
        /// </summary>
        [DispId(650)]
        void OnPrintTemplateInstantiation([MarshalAs(UnmanagedType.IDispatch)] object a);
        [DispId(0x28b)]
        void OnPrintTemplateTeardown([MarshalAs(UnmanagedType.IDispatch)] object a);
        [DispId(0x86)]
        void OnNewWindow3([MarshalAs(UnmanagedType.IDispatch)] ref object a, ref bool b, int c, [MarshalAs(UnmanagedType.BStr)] string d, [MarshalAs(UnmanagedType.BStr)] string e);
    }
}
