/*
 * Declares .NET views of OLE interfaces so that COM objects can be called from managed code. The
 * IUnknown-based interfaces cover windows, in-place activation, command routing, persistence,
 * monikers, the running object table and streams. Two dual dispatch argument objects, for the
 * resize-border and show-UI events, hand out those interfaces through DispId-numbered getters. For
 * an IUnknown interface the runtime takes call slots from declaration order, so a derived
 * interface first redeclares every inherited method with new, in base order. Every method of the
 * IUnknown-based interfaces returns void, so the runtime turns a failing HRESULT into an exception
 * and lets any success code return normally.
 */
namespace WOW2Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    /// <summary>
    /// OLE advise sink, held by tagSTATDATA.pAdvSink.
    /// Only the identity is declared, since no file here calls a member of it. Members added
    /// later must follow the native vtable order after IUnknown.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("0000010F-0000-0000-C000-000000000046")]
    public interface IAdviseSink
    {
    }
    
    /// <summary>
    /// OLE data object, passed to and handed back from IWow2CtlEvents.OnFilterDataObject.
    /// Only the identity is declared, since no file here calls a member of it. Members added
    /// later must follow the native vtable order after IUnknown.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("0000010E-0000-0000-C000-000000000046")]
    public interface IDataObject
    {
    }
    
    /// <summary>
    /// Dispatch view of a window message, passed as pMsg to _DWow2CtlEvents.OnTranslateAccelerator.
    /// No file of this project gives its interface id or names a member of it, so it is declared
    /// without ComImport, Guid or members: .NET code can only hold it and pass it on.
    /// </summary>
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IDispMsg
    {
    }
    
    /// <summary>
    /// Dispatch view of a rectangle, returned by IOnResizeBorderEventArgs.DispRect.
    /// No file of this project gives its interface id or names a member of it, so it is declared
    /// without ComImport, Guid or members: .NET code can only hold it and pass it on.
    /// </summary>
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IDispRect
    {
    }
    
    /// <summary>
    /// OLE drop target, passed to and handed back from IWow2CtlEvents.OnGetDropTarget.
    /// Only the identity is declared, since no file here calls a member of it. Members added
    /// later must follow the native vtable order after IUnknown.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("00000122-0000-0000-C000-000000000046")]
    public interface IDropTarget
    {
    }
    
    /// <summary>
    /// Arguments object of _DWow2CtlEvents.OnFilterDataObject.
    /// No file of this project gives its interface id or names a member of it, so it is declared
    /// without ComImport, Guid or members: .NET code can only hold it and pass it on.
    /// </summary>
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFilterDataObjectEventArgs
    {
    }
    
    /// <summary>
    /// Arguments object of _DWow2CtlEvents.OnGetDropTarget.
    /// No file of this project gives its interface id or names a member of it, so it is declared
    /// without ComImport, Guid or members: .NET code can only hold it and pass it on.
    /// </summary>
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IGetDropTargetEventArgs
    {
    }
    
    /// <summary>
    /// Moniker interface built on IPersistStream, whose five methods come first so that
    /// RemoteBindToObject takes the slot right after GetSizeMax; In marks arguments that the
    /// marshaler copies only toward the native side.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("0000000F-0000-0000-C000-000000000046")]
    public interface IMoniker : IPersistStream
    {
        /// <summary>
        /// Repeats IPersist.GetClassID so it keeps the first slot after IUnknown; the class id
        /// arrives in the out Guid.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void GetClassID(out Guid pClassID);
        
        /// <summary>
        /// The answer is carried in the success code itself, so S_OK and S_FALSE both return
        /// normally here and only a failing HRESULT raises an exception.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void IsDirty();
        
        /// <summary>
        /// Reads the state from pstm, which is passed as an interface pointer.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void Load([In()] [MarshalAs(UnmanagedType.Interface)] IStream pstm);
        
        /// <summary>
        /// fClearDirty is a Win32 BOOL carried as int: zero keeps the dirty state, nonzero asks for
        /// it to be cleared once the save succeeds.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void Save([In()] [MarshalAs(UnmanagedType.Interface)] IStream pstm, [In()] int fClearDirty);
        
        /// <summary>
        /// Receives the largest number of bytes Save may write, as a _ULARGE_INTEGER struct.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void GetSizeMax(out _ULARGE_INTEGER pcbSize);
        
        /// <summary>
        /// riidResult names the interface wanted; the result comes back as an IUnknown-marshaled
        /// object, so the caller casts it to the .NET interface matching that id.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RemoteBindToObject([In()] [MarshalAs(UnmanagedType.Interface)] IBindCtx pbc, [In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkToLeft, [In()] ref Guid riidResult, [MarshalAs(UnmanagedType.IUnknown)] out object ppvResult);
        
        /// <summary>
        /// Same shape as RemoteBindToObject, with riid naming the storage interface and ppvObj
        /// carrying the result.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RemoteBindToStorage([In()] [MarshalAs(UnmanagedType.Interface)] IBindCtx pbc, [In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkToLeft, [In()] ref Guid riid, [MarshalAs(UnmanagedType.IUnknown)] out object ppvObj);
        
        /// <summary>
        /// ppmkToLeft goes both ways: the caller passes the moniker on the left and may get a
        /// different one back, while the reduced moniker arrives separately in ppmkReduced.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Reduce([In()] [MarshalAs(UnmanagedType.Interface)] IBindCtx pbc, [In()] uint dwReduceHowFar, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref IMoniker ppmkToLeft, [MarshalAs(UnmanagedType.Interface)] out IMoniker ppmkReduced);
        
        /// <summary>
        /// fOnlyIfNotGeneric is a BOOL carried as int; the composite comes back in ppmkComposite.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ComposeWith([In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkRight, [In()] int fOnlyIfNotGeneric, [MarshalAs(UnmanagedType.Interface)] out IMoniker ppmkComposite);
        
        /// <summary>
        /// fForward is a BOOL carried as int, selecting which direction the returned enumerator
        /// walks the parts.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Enum([In()] int fForward, [MarshalAs(UnmanagedType.Interface)] out IEnumMoniker ppenumMoniker);
        
        /// <summary>
        /// Like IsDirty, the outcome is in the success code, so S_OK and S_FALSE both return
        /// without an exception.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void IsEqual([In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkOtherMoniker);
        
        /// <summary>
        /// Writes the hash into pdwHash as an unsigned 32-bit value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Hash(out uint pdwHash);
        
        /// <summary>
        /// Takes the bind context and the moniker on the left, as the bind methods do, plus
        /// pmkNewlyRunning.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void IsRunning([In()] [MarshalAs(UnmanagedType.Interface)] IBindCtx pbc, [In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkToLeft, [In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkNewlyRunning);
        
        /// <summary>
        /// The time comes back through pfiletime as a _FILETIME struct.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetTimeOfLastChange([In()] [MarshalAs(UnmanagedType.Interface)] IBindCtx pbc, [In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkToLeft, out _FILETIME pfiletime);
        
        /// <summary>
        /// The inverse moniker arrives through the out parameter.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Inverse([MarshalAs(UnmanagedType.Interface)] out IMoniker ppmk);
        
        /// <summary>
        /// The shared leading part of this moniker and pmkOther arrives in ppmkPrefix.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void CommonPrefixWith([In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkOther, [MarshalAs(UnmanagedType.Interface)] out IMoniker ppmkPrefix);
        
        /// <summary>
        /// The path from this moniker to pmkOther arrives in ppmkRelPath.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RelativePathTo([In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkOther, [MarshalAs(UnmanagedType.Interface)] out IMoniker ppmkRelPath);
        
        /// <summary>
        /// For an out LPWStr the interop marshaler copies the native wide string into a .NET string
        /// and frees the native buffer with CoTaskMemFree.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetDisplayName([In()] [MarshalAs(UnmanagedType.Interface)] IBindCtx pbc, [In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkToLeft, [MarshalAs(UnmanagedType.LPWStr)] out string ppszDisplayName);
        
        /// <summary>
        /// pchEaten reports how many characters were consumed: if parsing stops after 5 of 12
        /// characters, pchEaten is 5 and ppmkOut covers only those 5.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ParseDisplayName([In()] [MarshalAs(UnmanagedType.Interface)] IBindCtx pbc, [In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkToLeft, [In()] [MarshalAs(UnmanagedType.LPWStr)] string pszDisplayName, out uint pchEaten, [MarshalAs(UnmanagedType.Interface)] out IMoniker ppmkOut);
        
        /// <summary>
        /// The system moniker kind code arrives in pdwMksys.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void IsSystemMoniker(out uint pdwMksys);
    }
    
    /// <summary>
    /// Command routing interface with no base besides IUnknown, so QueryStatus and Exec take the
    /// first two slots after it.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("B722BCCB-4E68-101B-A2BC-00AA00404770")]
    public interface IOleCommandTarget
    {
        /// <summary>
        /// pguidCmdGroup selects the command group; prgCmds and pCmdText are marshaled both ways so
        /// that status flags and text written on the native side reach the caller.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void QueryStatus([In()] ref Guid pguidCmdGroup, [In()] uint cCmds, [In()] [Out()] ref _tagOLECMD prgCmds, [In()] [Out()] ref _tagOLECMDTEXT pCmdText);
        
        /// <summary>
        /// UnmanagedType.Struct on object marshals pvaIn and pvaOut as VARIANTs; pvaOut is copied
        /// back after the call.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Exec([In()] ref Guid pguidCmdGroup, [In()] uint nCmdID, [In()] uint nCmdexecopt, [In()] [MarshalAs(UnmanagedType.Struct)] ref object pvaIn, [In()] [Out()] [MarshalAs(UnmanagedType.Struct)] ref object pvaOut);
    }
    
    /// <summary>
    /// Extends IOleWindow, whose two methods are redeclared first so that
    /// RemoteTranslateAccelerator lands in the third slot after IUnknown.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("00000117-0000-0000-C000-000000000046")]
    public interface IOleInPlaceActiveObject : WOW2Lib.IOleWindow
    {
        /// <summary>
        /// Holds the IOleWindow.GetWindow slot.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void GetWindow([Out()] [ComAliasName("WOW2Lib.wireHWND")] IntPtr phwnd);
        
        /// <summary>
        /// fEnterMode is a BOOL carried as int.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void ContextSensitiveHelp([In()] int fEnterMode);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RemoteTranslateAccelerator();
        
        /// <summary>
        /// fActivate is a BOOL carried as int: nonzero when the frame window becomes active, zero
        /// when it loses activation.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void OnFrameWindowActivate([In()] int fActivate);
        
        /// <summary>
        /// Same convention as OnFrameWindowActivate, applied to the document window.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void OnDocWindowActivate([In()] int fActivate);
        
        /// <summary>
        /// prcBorder is a tagRECT passed by reference; fFrameWindow, a BOOL as int, tells whether
        /// pUIWindow is the frame window rather than a document window.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RemoteResizeBorder([In()] ref tagRECT prcBorder, [In()] ref Guid riid, [In()] [MarshalAs(UnmanagedType.Interface)] WOW2Lib.IOleInPlaceUIWindow pUIWindow, [In()] int fFrameWindow);
        
        /// <summary>
        /// fEnable is a BOOL carried as int: zero turns modeless dialogs off, nonzero turns them
        /// back on.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void EnableModeless([In()] int fEnable);
    }
    
    /// <summary>
    /// Extends IOleInPlaceUIWindow, which extends IOleWindow, so all six inherited methods are
    /// redeclared first, IOleWindow's two ahead of the four UI-window ones.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("00000116-0000-0000-C000-000000000046")]
    public interface IOleInPlaceFrame : WOW2Lib.IOleInPlaceUIWindow
    {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void GetWindow([Out()] [ComAliasName("WOW2Lib.wireHWND")] IntPtr phwnd);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void ContextSensitiveHelp([In()] int fEnterMode);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void GetBorder(out tagRECT lprectBorder);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void RequestBorderSpace([In()] ref tagRECT pborderwidths);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void SetBorderSpace([In()] ref tagRECT pborderwidths);
        
        /// <summary>
        /// Last inherited slot; the frame's own methods follow from InsertMenus on.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void SetActiveObject([In()] [MarshalAs(UnmanagedType.Interface)] WOW2Lib.IOleInPlaceActiveObject pActiveObject, [In()] [MarshalAs(UnmanagedType.LPWStr)] string pszObjName);
        
        /// <summary>
        /// lpMenuWidths is marshaled both ways, so group widths filled in on one side are read back
        /// on the other.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void InsertMenus([In()] [ComAliasName("WOW2Lib.wireHMENU")] ref _RemotableHandle hmenuShared, [In()] [Out()] ref tagOleMenuGroupWidths lpMenuWidths);
        
        /// <summary>
        /// Each handle travels by reference as the wire struct named in its ComAliasName, not as a
        /// bare IntPtr.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetMenu([In()] [ComAliasName("WOW2Lib.wireHMENU")] ref _RemotableHandle hmenuShared, [In()] [ComAliasName("WOW2Lib.wireHGLOBAL")] ref _userHGLOBAL holemenu, [In()] [ComAliasName("WOW2Lib.wireHWND")] ref _RemotableHandle hwndActiveObject);
        
        /// <summary>
        /// Takes the same shared menu handle that InsertMenus worked on, so it pairs with an
        /// earlier InsertMenus call.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RemoveMenus([In()] [ComAliasName("WOW2Lib.wireHMENU")] ref _RemotableHandle hmenuShared);
        
        /// <summary>
        /// The status text is marshaled as a wide string.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetStatusText([In()] [MarshalAs(UnmanagedType.LPWStr)] string pszStatusText);
        
        /// <summary>
        /// Declared without new because neither base interface has this method; it is a separate
        /// slot from IOleInPlaceActiveObject.EnableModeless.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void EnableModeless([In()] int fEnable);
        
        /// <summary>
        /// lpmsg passes the tagMSG by reference; wID is a 16-bit command id.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void TranslateAccelerator([In()] ref tagMSG lpmsg, [In()] ushort wID);
    }
    
    /// <summary>
    /// Base of IOleInPlaceFrame; its four own methods follow the two redeclared from IOleWindow.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("00000115-0000-0000-C000-000000000046")]
    public interface IOleInPlaceUIWindow : WOW2Lib.IOleWindow
    {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void GetWindow([Out()] [ComAliasName("WOW2Lib.wireHWND")] IntPtr phwnd);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void ContextSensitiveHelp([In()] int fEnterMode);
        
        /// <summary>
        /// The border rectangle arrives in lprectBorder.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetBorder(out tagRECT lprectBorder);
        
        /// <summary>
        /// Asks whether the widths in pborderwidths can be granted; SetBorderSpace then applies
        /// widths, so a request comes before the matching set.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RequestBorderSpace([In()] ref tagRECT pborderwidths);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetBorderSpace([In()] ref tagRECT pborderwidths);
        
        /// <summary>
        /// pActiveObject is the in-place active object being made current; pszObjName goes as a
        /// wide string.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetActiveObject([In()] [MarshalAs(UnmanagedType.Interface)] WOW2Lib.IOleInPlaceActiveObject pActiveObject, [In()] [MarshalAs(UnmanagedType.LPWStr)] string pszObjName);
    }
    
    /// <summary>
    /// Root of the window interfaces here: GetWindow and ContextSensitiveHelp take the first two
    /// slots after IUnknown, and both derived interfaces repeat them in this order.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("00000114-0000-0000-C000-000000000046")]
    [ComConversionLossAttribute()]
    public interface IOleWindow
    {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetWindow([Out()] [ComAliasName("WOW2Lib.wireHWND")] IntPtr phwnd);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ContextSensitiveHelp([In()] int fEnterMode);
    }
    
    /// <summary>
    /// A ComImport interface with no InterfaceType attribute is treated as dual, so these getters
    /// are reachable by DispId 1 to 3 and also through vtable slots after IDispatch in declaration
    /// order.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [GuidAttribute("64F6F86C-0216-498D-A89E-95F58DE9F5D9")]
    public interface IOnResizeBorderEventArgs
    {
        [DispIdAttribute(1)]
        WOW2Lib.IDispRect DispRect
        {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(1)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The UI window whose border is being resized, returned as the IUnknown-based interface
        /// declared in this namespace.
        /// </summary>
        [DispIdAttribute(2)]
        WOW2Lib.IOleInPlaceUIWindow OleInPlaceUIWindow
        {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(2)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// With no MarshalAs on a COM interface member the bool uses the interop default,
        /// VARIANT_BOOL, converted to true or false on return.
        /// </summary>
        [DispIdAttribute(3)]
        bool FrameWindow
        {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
        }
    }
    
    /// <summary>
    /// Dual argument object for the show-UI event, exposing five read-only values under DispId 1 to
    /// 5 that hand over the objects taking part.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [GuidAttribute("1B6014A1-1F13-4D1A-BB96-6424CC90057F")]
    public interface IOnShowUIEventArgs
    {
        /// <summary>
        /// A 32-bit value passed through unchanged.
        /// </summary>
        [DispIdAttribute(1)]
        int ID
        {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(1)]
            get;
        }
        
        /// <summary>
        /// The active object, returned as the IOleInPlaceActiveObject declared here.
        /// </summary>
        [DispIdAttribute(2)]
        WOW2Lib.IOleInPlaceActiveObject OleInPlaceActiveObject
        {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(2)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The command target for QueryStatus and Exec calls.
        /// </summary>
        [DispIdAttribute(3)]
        WOW2Lib.IOleCommandTarget OleCommandTarget
        {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The frame, reachable through the IOleInPlaceFrame methods.
        /// </summary>
        [DispIdAttribute(4)]
        WOW2Lib.IOleInPlaceFrame OleInPlaceFrame
        {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(4)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The UI window, a separate getter from OleInPlaceFrame even though the frame type also
        /// derives from IOleInPlaceUIWindow.
        /// </summary>
        [DispIdAttribute(5)]
        WOW2Lib.IOleInPlaceUIWindow OleInPlaceUIWindow
        {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispIdAttribute(5)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
    
    /// <summary>
    /// One method after IUnknown; IPersistStream and IMoniker both redeclare it in that first slot.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("0000010C-0000-0000-C000-000000000046")]
    public interface IPersist
    {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetClassID(out Guid pClassID);
    }
    
    /// <summary>
    /// Redeclares GetClassID first so its own four methods start at the second slot after IUnknown.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("00000109-0000-0000-C000-000000000046")]
    public interface IPersistStream : WOW2Lib.IPersist
    {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void GetClassID(out Guid pClassID);
        
        /// <summary>
        /// S_OK and S_FALSE both return normally; only failure raises an exception.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void IsDirty();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Load([In()] [MarshalAs(UnmanagedType.Interface)] IStream pstm);
        
        /// <summary>
        /// fClearDirty is a BOOL carried as int.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Save([In()] [MarshalAs(UnmanagedType.Interface)] IStream pstm, [In()] int fClearDirty);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetSizeMax(out _ULARGE_INTEGER pcbSize);
    }
    
    /// <summary>
    /// Register hands back a cookie in pdwRegister, and that cookie, not the moniker, is what
    /// Revoke and NoteChangeTime take.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("00000010-0000-0000-C000-000000000046")]
    public interface IRunningObjectTable
    {
        /// <summary>
        /// grfFlags carries the registration options; the object is passed as a bare IUnknown.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Register([In()] uint grfFlags, [In()] [MarshalAs(UnmanagedType.IUnknown)] object punkObject, [In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkObjectName, out uint pdwRegister);
        
        /// <summary>
        /// dwRegister must be a cookie returned by Register.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Revoke([In()] uint dwRegister);
        
        /// <summary>
        /// Presence is reported in the success code, so a found or missing entry both return
        /// without an exception.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void IsRunning([In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkObjectName);
        
        /// <summary>
        /// The registered object comes back as an IUnknown-marshaled object for the caller to cast.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetObject([In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkObjectName, [MarshalAs(UnmanagedType.IUnknown)] out object ppunkObject);
        
        /// <summary>
        /// Records a change time for the entry named by the Register cookie.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void NoteChangeTime([In()] uint dwRegister, [In()] ref _FILETIME pfiletime);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetTimeOfLastChange([In()] [MarshalAs(UnmanagedType.Interface)] IMoniker pmkObjectName, out _FILETIME pfiletime);
        
        /// <summary>
        /// The enumerator over registered monikers arrives in ppenumMoniker.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void EnumRunning([MarshalAs(UnmanagedType.Interface)] out IEnumMoniker ppenumMoniker);
    }
    
    /// <summary>
    /// Byte stream interface whose read and write take the first two slots after IUnknown.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("0C733A30-2A1C-11CE-ADE5-00AA0044773D")]
    public interface ISequentialStream
    {
        /// <summary>
        /// cb is the number of bytes asked for and pcbRead the number delivered: with 300 bytes
        /// left and cb of 512, pcbRead comes back as 300.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RemoteRead(out byte pv, [In()] uint cb, out uint pcbRead);
        
        /// <summary>
        /// cb is the number of bytes offered and pcbWritten the number actually taken.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RemoteWrite([In()] ref byte pv, [In()] uint cb, out uint pcbWritten);
    }
}
