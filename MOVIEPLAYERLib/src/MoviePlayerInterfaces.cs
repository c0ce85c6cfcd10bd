#pragma warning disable 1591

namespace MOVIEPLAYERLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// _DMoviePlayer Interface
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("4764E363-C107-4D2E-AEFD-50F8F8122375")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DMoviePlayer {
        
        /// <summary>
        /// Because the interface is dispatch-only, calls bind by DispId and not by declaration
        /// order. Each number must match the control's type library, and changing one either sends
        /// the call to a different member or makes Invoke fail. The control's own methods run
        /// without gaps from 17 to 47.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        void Play();
        
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        void Stop();
        
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        void Pause();
        
        /// <summary>
        /// SetPos/GetPos and SetPosByMilliSec/GetPosByMilliSec are separate dispatch members that
        /// each take or return a double, and nothing in these declarations relates the units of one
        /// pair to the other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        void SetPos(double iPos);
        
        /// <summary>
        /// The file name is marshalled as a BSTR. The bool result comes back from a VARIANT_BOOL,
        /// and a failure HRESULT from Invoke surfaces as a COMException rather than as false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        bool SnapShot([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName);
        
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        double GetPos();
        
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        void SetPosByMilliSec(double iPos);
        
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        double GetPosByMilliSec();
        
        /// <summary>
        /// Width and height are 16-bit shorts, so an unchecked cast from a larger int wraps: 40000
        /// becomes 40000 - 65536 = -25536 before it reaches the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        void ResizeControl(short iwidth, short iheight);
        
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        bool StepFrame(short iFrame);
        
        /// <summary>
        /// clrTransparentColor is a uint aliased to stdole.OLE_COLOR, so the control receives a
        /// packed OLE color value; a System.Drawing.Color has to be converted, for example with
        /// ColorTranslator.ToOle, and then cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        void DrawImage(float iXPos, float iYPos, short iStyle, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string strImageFile, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint clrTransparentColor, float iAlphaValue, short iSpeed);
        
        /// <summary>
        /// The bitmap handle comes back as a plain int, so the caller receives the raw 32-bit value
        /// and has to wrap it, for example with new IntPtr(value), to pass it to handle-based APIs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        int SnapShot2HBITMAP();
        
        /// <summary>
        /// The return is marshalled as an interface pointer to a StdPicture, the same type that
        /// ReleasePictureBox (DispId 32) accepts back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        stdole.StdPicture SnapShot2Picture();
        
        /// <summary>
        /// DrawText's fifteen arguments are positional over IDispatch, so their order here must
        /// match the control's. Its three OLE_COLOR values travel as uint, as in DrawImage.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        void DrawText(float iXPos, float iYPos, short iStyle, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string strText, short iFontSize, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFontName, bool bFontBold, bool bFontItalic, bool bFontUnderline, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint clrTextColor, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint clrBackgroundColor, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint clrTransparentColor, float iAlphaValue, short iSpeed, short iFormat);
        
        /// <summary>
        /// Unlike DrawImage and DrawText, this member takes its position as int rather than float.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        void ShowBitmapOnDrawText([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string strImageFile, int iXPos, int iYPos);
        
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        void ReleasePictureBox([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture pic);
        
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        bool SetMPEG1AudioChannel(short iValue);
        
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        bool ChangePitch(short iPitch);
        
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        bool ChangeTempo(short iTempo);
        
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        bool SnapShot2ImageFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strImageFile, short iImageFormat);
        
        /// <summary>
        /// SetLayerValue and AddLayer take the same four float edges and alpha in the same order;
        /// AddLayer also takes a BSTR file path and a bool flag.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        bool SetLayerValue(short iLayerNo, float iVideoLeft, float iVideoTop, float iVideoRight, float iVideoBottom, float iAlphaValue);
        
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        bool AddLayer([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strVideoFile, float iVideoLeft, float iVideoTop, float iVideoRight, float iVideoBottom, float iAlphaValue, bool bHaveAudio);
        
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        void ClearLayers();
        
        /// <summary>
        /// RegisterMsg and UnRegisterMsg take no arguments and return nothing, so any failure shows
        /// only as a COMException raised from the failure HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        void RegisterMsg();
        
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        void UnRegisterMsg();
        
        /// <summary>
        /// Each of the Change* adjusters reports its result as a bool marshalled from VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        bool ChangeContrast(short iValue);
        
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        bool ChangeBrightness(short iValue);
        
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        bool ChangeInvertColor(bool bValue);
        
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        bool ChangeSaturate(short iValue);
        
        /// <summary>
        /// ChangeHue and ChangeLightness each take three shorts named iR, iG and iB, passed through
        /// unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        bool ChangeHue(short iR, short iG, short iB);
        
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        bool ChangeLightness(short iR, short iG, short iB);
        
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX, which containers invoke to show the
        /// control's About dialog.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        void AboutBox();
    }
    
    /// <summary>
    /// Coclass interface: the control's default interface and its events under one name, so
    /// "new MoviePlayer()" creates a MoviePlayerClass. It shares _DMoviePlayer's interface id.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("4764E363-C107-4D2E-AEFD-50F8F8122375")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(MoviePlayerClass))]
    public interface MoviePlayer : _DMoviePlayer, _DMoviePlayerEvents_Event {
    }
    
    /// <summary>
    /// Event interface for _DMoviePlayer
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("18AA3404-79CB-4333-82CE-A9815E8115DB")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DMoviePlayerEvents {
        
        /// <summary>
        /// Event DispIds 1 and 2 belong to the control itself. The click and mouse events use the
        /// standard stock DISPIDs that containers expect.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void OnCompleted();
        
        /// <summary>
        /// -601 is the stock DISPID_DBLCLICK.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-601)]
        void DblClick();
        
        /// <summary>
        /// -600 is the stock DISPID_CLICK.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-600)]
        void Click();
        
        /// <summary>
        /// -606 is the stock DISPID_MOUSEMOVE. Because x and y are aliased to OLE_XPOS_PIXELS and
        /// OLE_YPOS_PIXELS they are pixel coordinates, while Button and Shift arrive as raw shorts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-606)]
        void MouseMove(short Button, short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);
        
        /// <summary>
        /// -605 is the stock DISPID_MOUSEDOWN, with the same parameter layout as MouseMove.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-605)]
        void MouseDown(short Button, short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);
        
        /// <summary>
        /// -607 is the stock DISPID_MOUSEUP, with the same parameter layout as MouseMove.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-607)]
        void MouseUp(short Button, short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);
        
        /// <summary>
        /// OnPlaying delivers a double and a BSTR, which the runtime converts to a managed string
        /// for each call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void OnPlaying(double iCurrent, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strTime);
    }
    
    /// <summary>
    /// _DMoviePlayerEvents Delegates
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DMoviePlayerEvents_MouseMoveEventHandler(short Button, short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);
    
    /// <summary>
    /// The delegates are ComVisible(false) because they exist only on the managed side. Each
    /// parameter list mirrors the matching _DMoviePlayerEvents method, which is what lets a sink
    /// forward each call to its handler.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DMoviePlayerEvents_MouseDownEventHandler(short Button, short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DMoviePlayerEvents_MouseUpEventHandler(short Button, short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DMoviePlayerEvents_DblClickEventHandler();
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DMoviePlayerEvents_ClickEventHandler();
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DMoviePlayerEvents_OnCompletedEventHandler();
    
    /// <summary>
    /// This delegate repeats the BStr marshalling attribute of OnPlaying so that the two signatures
    /// stay identical.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DMoviePlayerEvents_OnPlayingEventHandler(double iCurrent, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strTime);
    
    /// <summary>
    /// _DMoviePlayerEvents as .NET events. Adding or removing a handler on the control goes to a
    /// _DMoviePlayerEvents_EventProvider, which advises or unadvises one sink per handler.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(_DMoviePlayerEvents), typeof(_DMoviePlayerEvents_EventProvider))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ComVisible(false)]
    public interface _DMoviePlayerEvents_Event {
        /// <summary>
        /// The seven events match the seven _DMoviePlayerEvents methods by name and signature, and
        /// while an event has no handler attached, no sink exists for it.
        /// </summary>
        event _DMoviePlayerEvents_OnCompletedEventHandler OnCompleted;
        event _DMoviePlayerEvents_DblClickEventHandler DblClick;
        event _DMoviePlayerEvents_ClickEventHandler Click;
        event _DMoviePlayerEvents_MouseMoveEventHandler MouseMove;
        event _DMoviePlayerEvents_MouseDownEventHandler MouseDown;
        event _DMoviePlayerEvents_MouseUpEventHandler MouseUp;
        event _DMoviePlayerEvents_OnPlayingEventHandler OnPlaying;
    }
}
#pragma warning restore 1591
