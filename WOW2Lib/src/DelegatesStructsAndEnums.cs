/*
 * Declares the managed shapes that a COM control and its host exchange. These are handler
 * delegates for the _DWow2CtlEvents events, structs that repeat native layouts field for field,
 * and small option enums. Nothing here runs code; the types only fix call signatures and memory
 * layout for interop marshaling. Structs nest by value: the _user* wrappers pair an fContext tag
 * with one of the __MIDL unions, _userFLAG_STGMEDIUM embeds _userSTGMEDIUM, and tagSTATSTG and
 * tagMSG embed _FILETIME, _ULARGE_INTEGER and tagPOINT. Changing a field's order, type or Pack
 * value moves every offset after it, so the native side would read different bytes.
 */
namespace WOW2Lib
{
    /// <summary>
    /// pHtmlObj arrives as an IDispatch reference and both params as VARIANTs, so all three surface
    /// as object and may hold any boxed value or null. ComVisible(false) on this and every delegate
    /// below keeps them out of what COM clients see.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnRaiseEventEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pHtmlObj, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vtParam1, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vtParam2);

    /// <summary>
    /// pRet is passed by reference, so a value the handler stores in it is written back to the
    /// caller once the handler returns; the same holds for every ref parameter in this file.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnResizeBorderEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IOnResizeBorderEventArgs pOnResizeBorderArgs, ref int pRet);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnSetSecureLockIconEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vtSecureLockIcon);

    /// <summary>
    /// Only integers cross here, so no marshaling attribute is needed; lID, lx and ly are inputs,
    /// and only pRet flows back.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnShowContextMenuEventHandler(int lID, int lx, int ly, ref int pRet);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnShowUIEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IOnShowUIEventArgs pOnShowUIEventArgs, ref int pRet);

    /// <summary>
    /// The single-bool handlers here and below (status bar, theater mode, tool bar, visible,
    /// resizable) each get one flag and return nothing to the caller.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnStatusBarEventHandler(bool bStatusBar);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnStatusTextChangeEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strText);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnTheaterModeEventHandler(bool bTheaterMode);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnTitleChangeEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strTitle);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnToolBarEventHandler(bool bToolBar);

    /// <summary>
    /// pMsg, strGuidCmdGroup and lCmdID are inputs; pRet is the only value returned.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnTranslateAcceleratorEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDispMsg pMsg, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strGuidCmdGroup, int lCmdID, ref int pRet);

    /// <summary>
    /// pstrURLOut is a by-reference BSTR: a string the handler assigns is marshaled back, while
    /// leaving it untouched hands back whatever the caller passed in.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnTranslateUrlEventHandler(int lTranslate, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strURLIn, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string pstrURLOut, ref int pRet);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnUpdateUIEventHandler(ref int pRet);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnVisibleEventHandler(bool bVisible);

    /// <summary>
    /// With several subscribers, each handler receives the pbCancel value the previous one left, so
    /// the caller sees only the last assignment.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnWindowClosingEventHandler(bool bIsChildWindow, ref bool pbCancel);

    /// <summary>
    /// The four OnWindowSet position and size handlers each take one int and return nothing.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnWindowSetHeightEventHandler(int lHeight);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnWindowSetLeftEventHandler(int lLeft);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnWindowSetResizableEventHandler(bool bResizable);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnWindowSetTopEventHandler(int lTop);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnWindowSetWidthEventHandler(int lWidth);

    /// <summary>
    /// Splits an unsigned 64-bit value into two 32-bit halves so the struct needs only 4-byte
    /// alignment; rebuild it as ((ulong)dwHighDateTime &lt;&lt; 32) | dwLowDateTime, so high 1 and
    /// low 2 give 4294967298.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _FILETIME
    {
        public uint dwLowDateTime;
        public uint dwHighDateTime;
    }

    /// <summary>
    /// abData is an IntPtr, so the bytes behind it are not marshaled and have to be copied out with
    /// Marshal.Copy using a length the caller supplies.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct _FLAGGED_BYTE_BLOB
    {
        public uint fFlags;
        public uint clSize;
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr abData;
    }

    /// <summary>
    /// ObjectType picks which member of u is meant. With Pack 4 the pointer-sized union starts at
    /// offset 4, so the struct is 8 bytes in a 32-bit process and 12 in a 64-bit one.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _GDI_OBJECT
    {
        public uint ObjectType;
        public __MIDL_IAdviseSink_0002 u;
    }

    /// <summary>
    /// Pack 8 keeps QuadPart on its natural 8-byte alignment; the struct is exactly 8 bytes.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
    public struct _LARGE_INTEGER
    {
        public long QuadPart;
    }

    /// <summary>
    /// Two signed 32-bit coordinates, 8 bytes, the same layout as tagPOINT; the two types are
    /// distinct in C#, so converting means copying x and y.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _POINTL
    {
        public int x;
        public int y;
    }

    /// <summary>
    /// Both members of u are ints, so this struct is 8 bytes on any platform, unlike the _user*
    /// wrappers whose unions hold an IntPtr.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _RemotableHandle
    {
        public int fContext;
        public __MIDL_IWinTypes_0009 u;
    }

    /// <summary>
    /// In a 32-bit process this is 8 bytes; in a 64-bit one Pack 4 puts the union at offset 4,
    /// giving 12 bytes with no padding.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _STGMEDIUM_UNION
    {
        public uint tymed;
        public __MIDL_IAdviseSink_0003 u;
    }

    /// <summary>
    /// Unsigned twin of _LARGE_INTEGER; tagSTATSTG embeds it as cbSize, which is why that struct
    /// also uses Pack 8.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
    public struct _ULARGE_INTEGER
    {
        public ulong QuadPart;
    }

    /// <summary>
    /// The unions named by the _user*, _GDI_OBJECT and _STGMEDIUM_UNION structs. Every member
    /// sits at offset 0; the enclosing struct's fContext or tymed says which one is meant.
    /// Pointer members are raw IntPtrs, so no object reference overlaps a value field.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct __MIDL_IAdviseSink_0002
    {
        /// <summary>
        /// Three views of one pointer; the union is 4 bytes in a 32-bit process and 8 in a 64-bit
        /// one.
        /// </summary>
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hBitmap;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hPalette;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hGeneric;
    }

    /// <summary>
    /// Seven pointer members make a union exactly one pointer wide; writing hGlobal and then
    /// reading pstm yields the same bits, not a conversion.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct __MIDL_IAdviseSink_0003
    {
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hMetaFilePict;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hHEnhMetaFile;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hGdiHandle;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hGlobal;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr lpszFileName;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr pstm;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr pstg;
    }

    /// <summary>
    /// dwValue overlaps only the first 4 bytes of pwszName; in a 64-bit process on little-endian
    /// x86 or x64, writing dwValue leaves the upper half of the pointer as it was.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct __MIDL_IWinTypes_0001
    {
        [System.Runtime.InteropServices.FieldOffset(0)]
        public uint dwValue;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr pwszName;
    }

    /// <summary>
    /// The same int-over-IntPtr layout repeats in _0004 through _0008, six types in all; C# treats
    /// them as unrelated, so moving a value between them means copying hInproc or hRemote by hand.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct __MIDL_IWinTypes_0003
    {
        [System.Runtime.InteropServices.FieldOffset(0)]
        public int hInproc;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hRemote;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct __MIDL_IWinTypes_0004
    {
        [System.Runtime.InteropServices.FieldOffset(0)]
        public int hInproc;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hRemote;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct __MIDL_IWinTypes_0005
    {
        [System.Runtime.InteropServices.FieldOffset(0)]
        public int hInproc;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hRemote;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct __MIDL_IWinTypes_0006
    {
        [System.Runtime.InteropServices.FieldOffset(0)]
        public int hInproc;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hRemote;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct __MIDL_IWinTypes_0007
    {
        [System.Runtime.InteropServices.FieldOffset(0)]
        public int hInproc;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hRemote;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct __MIDL_IWinTypes_0008
    {
        [System.Runtime.InteropServices.FieldOffset(0)]
        public int hInproc;
        [System.Runtime.InteropServices.FieldOffset(0)]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hRemote;
    }

    /// <summary>
    /// Both members are ints, so hInproc and hRemote are the same 4 bytes: assigning one changes
    /// the other.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
    public struct __MIDL_IWinTypes_0009
    {
        [System.Runtime.InteropServices.FieldOffset(0)]
        public int hInproc;
        [System.Runtime.InteropServices.FieldOffset(0)]
        public int hRemote;
    }

    /// <summary>
    /// Three ints then a pointer: hMF starts at offset 12, so the struct is 16 bytes in a 32-bit
    /// process and 20 in a 64-bit one.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct _remoteMETAFILEPICT
    {
        public int mm;
        public int xExt;
        public int yExt;
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr hMF;
    }

    /// <summary>
    /// Two unsigned words, 8 bytes and blittable, so arrays of these cross without per-element
    /// conversion.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _tagOLECMD
    {
        public uint cmdID;
        public uint cmdf;
    }

    /// <summary>
    /// rgwz is a raw pointer, so the text has to be read with Marshal.PtrToStringUni and an
    /// explicit character count.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct _tagOLECMDTEXT
    {
        public uint cmdtextf;
        public uint cwActual;
        public uint cwBuf;
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr rgwz;
    }

    /// <summary>
    /// fContext says whether u holds the numeric dwValue or the pwszName pointer; reading the other
    /// member reinterprets the same bytes.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _userCLIPFORMAT
    {
        public int fContext;
        public __MIDL_IWinTypes_0001 u;
    }

    /// <summary>
    /// Stgmed holds an object reference, so this struct is not blittable and each trip through the
    /// marshaler converts it instead of pinning it.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _userFLAG_STGMEDIUM
    {
        public int ContextFlags;
        public int fPassOwnership;
        public _userSTGMEDIUM Stgmed;
    }

    /// <summary>
    /// _userHBITMAP, _userHENHMETAFILE, _userHGLOBAL, _userHMETAFILE, _userHMETAFILEPICT and
    /// _userHPALETTE share one shape: an int fContext and an int-over-IntPtr union, 8 bytes in a
    /// 32-bit process and 12 in a 64-bit one.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _userHBITMAP
    {
        public int fContext;
        public __MIDL_IWinTypes_0007 u;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _userHENHMETAFILE
    {
        public int fContext;
        public __MIDL_IWinTypes_0006 u;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _userHGLOBAL
    {
        public int fContext;
        public __MIDL_IWinTypes_0003 u;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _userHMETAFILE
    {
        public int fContext;
        public __MIDL_IWinTypes_0004 u;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _userHMETAFILEPICT
    {
        public int fContext;
        public __MIDL_IWinTypes_0005 u;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _userHPALETTE
    {
        public int fContext;
        public __MIDL_IWinTypes_0008 u;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct _userSTGMEDIUM
    {
        /// <summary>
        /// The tagged union comes first and pUnkForRelease after it; a null object is marshaled as
        /// a null interface pointer.
        /// </summary>
        public _STGMEDIUM_UNION __MIDL_0003;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        public object pUnkForRelease;
    }

    /// <summary>
    /// Values start at 1, so default(eAppearance), the value of any unset field of this type, is 0
    /// and names no member; eMode below works the same way.
    /// </summary>
    public enum eAppearance
    {
        eFlat = 1,
        e3D = 2,
    }

    public enum eMode
    {
        eContainer = 1,
        eController = 2,
    }

    /// <summary>
    /// Numbered consecutively from 0, so an unset value already reads as ePrintOptDoDefault.
    /// </summary>
    public enum ePrintOpt
    {
        ePrintOptDoDefault = 0,
        ePrintOptPrompt = 1,
        ePrintOptDontPrompt = 2,
        ePrintOptShowHelp = 3,
    }

    /// <summary>
    /// An unset value equals eCmdPrint, not eCmdPrintPreview.
    /// </summary>
    public enum ePrintTemplateCmd
    {
        eCmdPrint = 0,
        eCmdPrintPreview = 1,
    }

    /// <summary>
    /// Zero is eNoScrollbar, so an unset value means no scroll bar rather than the flat or 3D
    /// style.
    /// </summary>
    public enum eScrollbarStyle
    {
        eNoScrollbar = 0,
        eFlatScrollbar = 1,
        e3DScrollbar = 2,
    }

    /// <summary>
    /// The four offsets are ushorts, so each is at most 65535; tdData is a raw pointer, so the text
    /// they locate has to be read through Marshal rather than from managed fields.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct tagDVTARGETDEVICE
    {
        public uint tdSize;
        public ushort tdDriverNameOffset;
        public ushort tdDeviceNameOffset;
        public ushort tdPortNameOffset;
        public ushort tdExtDevmodeOffset;
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr tdData;
    }

    /// <summary>
    /// cfFormat and ptd are raw pointers, so the data behind them is not marshaled; two pointers
    /// plus three 4-byte fields make 20 bytes in a 32-bit process and 28 in a 64-bit one.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct tagFORMATETC
    {
        [System.Runtime.InteropServices.ComAliasName("WOW2Lib.wireCLIPFORMAT")]
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr cfFormat;
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr ptd;
        public uint dwAspect;
        public int lindex;
        public uint tymed;
    }

    /// <summary>
    /// Every field is blittable, so the struct is too; pt starts at offset 20 in a 32-bit process
    /// and 24 in a 64-bit one.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct tagMSG
    {
        [System.Runtime.InteropServices.ComConversionLoss]
        [System.Runtime.InteropServices.ComAliasName("WOW2Lib.wireHWND")]
        public System.IntPtr hwnd;
        public uint message;
        public uint wParam;
        public int lParam;
        public uint time;
        public tagPOINT pt;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct tagOleMenuGroupWidths
    {
        /// <summary>
        /// ByValArray embeds six ints inline, 24 bytes, instead of a pointer; the field starts out
        /// null, so assign a six-element array before the struct is marshaled.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst = 6, ArraySubType = (System.Runtime.InteropServices.UnmanagedType)80)]
        public int[] width;
    }

    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct tagPOINT
    {
        public int x;
        public int y;
    }

    /// <summary>
    /// Rectangle edges in pixels; right and bottom lie just outside the area.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct tagRECT
    {
        /// <summary>
        /// Width is right - left and height bottom - top: left 10 and right 110 give 100 pixels;
        /// nothing keeps right &gt;= left, so either result can come out negative.
        /// </summary>
        public int left;
        public int top;
        public int right;
        public int bottom;
    }

    /// <summary>
    /// pAdvSink is marshaled as an interface pointer, which makes the struct non-blittable;
    /// formatetc is embedded by value ahead of advf.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct tagSTATDATA
    {
        public tagFORMATETC formatetc;
        public uint advf;
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public IAdviseSink pAdvSink;
        public uint dwConnection;
    }

    /// <summary>
    /// What IStream.Stat reports. Pack is 8 for the 64-bit cbSize; pwcsName is a string the callee
    /// allocates.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
    public struct tagSTATSTG
    {
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)]
        public string pwcsName;
        public uint type;
        /// <summary>
        /// cbSize is the one 8-byte-aligned member: it starts at offset 8 in a 32-bit process (4
        /// bytes of name pointer, 4 of type) and at 16 in a 64-bit one after padding.
        /// </summary>
        public _ULARGE_INTEGER cbSize;
        /// <summary>
        /// Three consecutive _FILETIME values, each 8 bytes at 4-byte alignment, so no padding
        /// falls between them.
        /// </summary>
        public _FILETIME mtime;
        public _FILETIME ctime;
        public _FILETIME atime;
        public uint grfMode;
        public uint grfLocksSupported;
        public System.Guid clsid;
        public uint grfStateBits;
        public uint reserved;
    }

    /// <summary>
    /// The pointer starts at offset 4 after the two ushorts, making the struct 8 bytes in a 32-bit
    /// process and 12 in a 64-bit one, since Pack 2 allows no padding beyond 2-byte boundaries.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 2)]
    [System.Runtime.InteropServices.ComConversionLoss]
    public struct tagrpcLOGPALETTE
    {
        public ushort palVersion;
        public ushort palNumEntries;
        [System.Runtime.InteropServices.ComConversionLoss]
        public System.IntPtr palPalEntry;
    }
}
