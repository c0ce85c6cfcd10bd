/*
 * Declares the managed face of a licensed COM control. Every member is an extern stub, so the
 * class keeps no state and runs no logic of its own. Each call, property read or property write is
 * forwarded by the runtime to the native object, matched by its DispId. Constructing the class
 * asks COM for the object registered under the class Guid. The native side answers through two
 * event sources: the default one appears here as C# events, and the second as explicit
 * add_/remove_ method pairs. The marshaling attributes fix what the native control receives, so
 * changing one changes the wire format, not just the C# signature.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WOW2Lib
{
	/// <summary>
	/// Licensed COM class: creation can fail at run time if no valid license is available.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("1352E2A2-FB3B-4D57-B73E-935C92B5DAA2")]
	[ComSourceInterfaces("WOW2Lib._DWow2CtlEvents\0WOW2Lib.IWow2CtlEvents\0\0")]
	[DefaultMember("CurrentHTML")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed)]
	[ComImport]
	public class WOW2CtlClass : IWow2Ctl, WOW2Ctl, _DWow2CtlEvents_Event, IWow2CtlEvents_Event
	{
		/// <summary>
		/// Properties, with the DispIds AxWOW2Ctl gives them; CurrentHTML (DispId 0) is the default
		/// member.
		/// </summary>
		[DispId(0)]
		public virtual extern string CurrentHTML
		{
			// Only a getter exists, so assigning CurrentHTML from C# does not compile. Because the
			// class names it as DefaultMember, languages that use default properties read this
			// value when the object is used without a member name.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// CurrentURL at DispId 1 is read-only. URL at DispId 100 is a separate dispatch entry with
		/// a setter, and nothing in this class links the two values.
		/// </summary>
		[DispId(1)]
		public virtual extern string CurrentURL
		{
			// The returned BSTR arrives as a managed string. A page with no URL yields whatever
			// the control returns, possibly null or empty, so callers should check before parsing.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(1)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Each optional ref object left out is passed to COM as a missing VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		public virtual extern void Navigate([MarshalAs(UnmanagedType.BStr), In] string strUrl, [MarshalAs(UnmanagedType.Struct), In] [Optional] ref object pvtFlags, [MarshalAs(UnmanagedType.Struct), In] [Optional] ref object pvtTargetFrameName, [MarshalAs(UnmanagedType.Struct), In] [Optional] ref object pvtPostData, [MarshalAs(UnmanagedType.Struct), In] [Optional] ref object pvtHeaders);

		/// <summary>
		/// The URL goes in as a VARIANT, not a BSTR, unlike Navigate.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		public virtual extern void Navigate2([MarshalAs(UnmanagedType.Struct), In] ref object pvtURL, [MarshalAs(UnmanagedType.Struct), In] [Optional] ref object pvtFlags, [MarshalAs(UnmanagedType.Struct), In] [Optional] ref object pvtTargetFrameName, [MarshalAs(UnmanagedType.Struct), In] [Optional] ref object pvtPostData, [MarshalAs(UnmanagedType.Struct), In] [Optional] ref object pvtHeaders);

		/// <summary>
		/// GoBack through Stop take no arguments and return nothing. A failure the control reports
		/// therefore surfaces as an exception from the COM call rather than as a return value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		public virtual extern void GoBack();

		/// <summary>
		/// Declared with the attributes in the reverse order from GoBack. Attribute order has no
		/// effect; only the DispId value decides which native member runs.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GoForward();

		/// <summary>
		/// Dispatch goes by the id, so renaming RefreshPage here would still reach native member 6.
		/// Changing the DispId would silently call a different native member.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void RefreshPage();

		/// <summary>
		/// Stop has DispId 7 and, like the other navigation calls, is sent to the native object
		/// with no arguments.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(7)]
		public virtual extern void Stop();

		/// <summary>
		/// The ePrintOpt value is marshaled as a plain integer, so it must match the native enum
		/// values.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(8)]
		public virtual extern void PrintPage([In] ePrintOpt eOpt);

		/// <summary>
		/// eCmd crosses by the same integer rule the PrintPage summary gives for eOpt, and both
		/// enums must line up with the native values. The template path goes as a BSTR.
		/// </summary>
		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PrintTemplate([MarshalAs(UnmanagedType.BStr), In] string strTemplatePath, [In] ePrintTemplateCmd eCmd, [In] ePrintOpt eOpt);

		/// <summary>
		/// Takes nothing and returns nothing. Any precondition, such as the control already being
		/// sited in a window, is enforced on the native side and would appear as a COM exception.
		/// </summary>
		[DispId(10)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void InPlaceActivateCtl();

		/// <summary>
		/// Returns whatever VARIANT the control produces, so callers must check its runtime type.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(11)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object GetProperty([MarshalAs(UnmanagedType.BStr), In] string strPropName);

		/// <summary>
		/// pvarArgs is passed by reference and the result is a VARIANT that callers must cast.
		/// </summary>
		[DispId(12)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object ShowHTMLDialog([MarshalAs(UnmanagedType.BStr), In] string bstrUrl, [MarshalAs(UnmanagedType.Struct), In] ref object pvarArgs, [MarshalAs(UnmanagedType.BStr), In] string bstrOptions);

		/// <summary>
		/// The object must expose IDispatch, because it is marshaled as IDispatch for page script
		/// to call.
		/// </summary>
		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetExternal([MarshalAs(UnmanagedType.IDispatch), In] object pObj);

		/// <summary>
		/// Hidden from type-library browsers; the arguments come back to the host through the
		/// OnRaiseEvent handler.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(14)]
		public virtual extern void RaiseEvent([MarshalAs(UnmanagedType.IDispatch), In] object pdispObj, [MarshalAs(UnmanagedType.Struct), In] object vtParam1, [MarshalAs(UnmanagedType.Struct), In] object vtParam2);

		/// <summary>
		/// String-only counterpart of RaiseEvent. Both values travel as BSTRs instead of VARIANTs,
		/// and this method is also hidden from type-library browsers.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(15)]
		public virtual extern void RaiseEvent2([MarshalAs(UnmanagedType.BStr), In] string strParam1, [MarshalAs(UnmanagedType.BStr), In] string strParam2);

		/// <summary>
		/// The defaults apply only to callers that honor optional parameters; COM passes all three
		/// values.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(16)]
		public virtual extern void EnableAccelerator([In] int lKeyCode, [In] int lVirtExtKey = 0, [In] bool bState = true);

		/// <summary>
		/// The object is passed by value as IDispatch. Without [In] the default in direction for a
		/// by-value parameter still applies, so the control cannot replace the caller's reference.
		/// </summary>
		[DispId(17)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetWebBrowser([MarshalAs(UnmanagedType.IDispatch)] object pWebBrowser);

		/// <summary>
		/// Returns an IDispatch as object. Callers receive a COM wrapper that they must cast to a
		/// known interface or call late-bound, and a null result means the control handed back no
		/// object.
		/// </summary>
		[DispId(18)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object GetWebBrowser();

		/// <summary>
		/// GoHome has DispId 19 and takes no arguments; the native control alone decides which page
		/// counts as home.
		/// </summary>
		[DispId(19)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GoHome();

		/// <summary>
		/// GoSearch, DispId 20, follows the same argument-less pattern as GoHome.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(20)]
		public virtual extern void GoSearch();

		/// <summary>
		/// vtHTML goes as a VARIANT by value, with no ref, unlike the URL in Navigate2. A string
		/// passed here is wrapped in a VARIANT before the native call.
		/// </summary>
		[DispId(21)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void LoadHTML([MarshalAs(UnmanagedType.Struct), In] object vtHTML);

		/// <summary>
		/// Custom's get and set (by reference) sit beside let_Custom, the by-value put of DispId 22.
		/// </summary>
		[DispId(22)]
		public virtual extern object Custom
		{
			// Both accessors marshal the value as IDispatch, so an object given to the setter must
			// support IDispatch. The getter hands back a COM wrapper rather than the original
			// managed object.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(22)]
			[return: MarshalAs(UnmanagedType.IDispatch)]
			get;
			// C# assignment to Custom uses this by-reference put. To reach the by-value put of the
			// same DispId 22, call let_Custom directly instead.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(22)]
			[param: MarshalAs(UnmanagedType.IDispatch)]
			set;
		}

		/// <summary>
		/// SpecialName marks this as a COM property put; it sets a value rather than reading one.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(22)]
		public virtual extern void let_Custom([MarshalAs(UnmanagedType.IDispatch), In] object ppCustomObj);

		/// <summary>
		/// The key is passed to the control unchanged as a BSTR.
		/// </summary>
		[DispId(23)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetFileLicense([MarshalAs(UnmanagedType.BStr), In] string sLicenseKey);

		/// <summary>
		/// -517 is the standard OLE stock-property DispId for a control's text, used here for HTML.
		/// </summary>
		[DispId(-517)]
		public virtual extern string HTML
		{
			// The getter returns the markup as a BSTR converted to a managed string.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-517)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			// The setter sends the whole string as one BSTR. A null string is sent as a null BSTR,
			// and the control decides how to treat that.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-517)]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// DispId 100 is written in decimal, while the properties that follow use hexadecimal, for
		/// example 0x66 = 102. Unlike CurrentURL, URL has a setter.
		/// </summary>
		[DispId(100)]
		public virtual extern string URL
		{
			// Read as a BSTR through DispId 100, the same id the setter uses.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(100)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			// Writing URL passes the new value as a BSTR. Whether the write starts a navigation is
			// decided by the native control.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(100)]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// -520 is the standard OLE stock Appearance DispId. The eAppearance value crosses as its
		/// underlying integer, so the managed enum values must stay equal to the native ones.
		/// </summary>
		[DispId(-520)]
		public virtual extern eAppearance Appearance
		{
			// No marshaling attribute is given, so the enum uses the default integer marshaling
			// for its underlying type.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-520)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-520)]
			set;
		}

		/// <summary>
		/// -514 is the stock Enabled DispId. With no MarshalAs, bool crosses as VARIANT_BOOL, the
		/// COM interop default, so true reaches the native side as -1 and false as 0.
		/// </summary>
		[DispId(-514)]
		public virtual extern bool Enabled
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-514)]
			get;
			// Setting Enabled sends the same VARIANT_BOOL encoding back to the control.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-514)]
			set;
		}

		/// <summary>
		/// -516 is the stock TabStop DispId, and it uses the same VARIANT_BOOL encoding as Enabled.
		/// </summary>
		[DispId(-516)]
		public virtual extern bool TabStop
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-516)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-516)]
			set;
		}

		/// <summary>
		/// -519 is the stock BorderVisible DispId. It uses the same bool encoding, and it is
		/// independent of BorderColor below.
		/// </summary>
		[DispId(-519)]
		public virtual extern bool BorderVisible
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-519)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-519)]
			set;
		}

		/// <summary>
		/// -503 is the stock BorderColor DispId. Declaring the value as uint means the raw 32-bit
		/// color value passes unchanged in both directions, with no System.Drawing.Color conversion
		/// in this class.
		/// </summary>
		[DispId(-503)]
		public virtual extern uint BorderColor
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-503)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-503)]
			set;
		}

		/// <summary>
		/// 0x67 = 103, so EnableContextMenu sits after ScrollbarStyle (0x66 = 102) in id order even
		/// though it is declared first. Source order is irrelevant to dispatch.
		/// </summary>
		[DispId(0x67)]
		public virtual extern bool EnableContextMenu
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x67)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x67)]
			set;
		}

		/// <summary>
		/// 0x68 = 104. This bool switch is a separate dispatch entry from EnableAccelerator (DispId
		/// 16), and nothing here ties the two together.
		/// </summary>
		[DispId(0x68)]
		public virtual extern bool EnableAllAccelerators
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x68)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x68)]
			set;
		}

		/// <summary>
		/// 0x66 = 102. The eScrollbarStyle value crosses as its underlying integer, under the same
		/// enum-matching rule as Appearance.
		/// </summary>
		[DispId(0x66)]
		public virtual extern eScrollbarStyle ScrollbarStyle
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x66)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x66)]
			set;
		}

		/// <summary>
		/// 0x69 = 105. It uses the default VARIANT_BOOL bool marshaling, like the other flag
		/// properties.
		/// </summary>
		[DispId(0x69)]
		public virtual extern bool AllowTextSelect
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x69)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x69)]
			set;
		}

		/// <summary>
		/// 0x6a = 106. The eMode value is marshaled as an integer and must match the native enum.
		/// </summary>
		[DispId(0x6a)]
		public virtual extern eMode WowMode
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x6a)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x6a)]
			set;
		}

		/// <summary>
		/// 0x6b = 107, a bool flag that is both readable and writable.
		/// </summary>
		[DispId(0x6b)]
		public virtual extern bool Offline
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x6b)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x6b)]
			set;
		}

		/// <summary>
		/// 0x6c = 108 and only a getter exists, so Busy can be polled but not set. Its value can
		/// change between two reads while the control works.
		/// </summary>
		[DispId(0x6c)]
		public virtual extern bool Busy
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x6c)]
			get;
		}

		/// <summary>
		/// Events of the default source _DWow2CtlEvents; adding a handler connects it through
		/// _DWow2CtlEvents_EventProvider.
		/// </summary>
		public virtual extern event _DWow2CtlEvents_OnRaiseEventEventHandler OnRaiseEvent;
		/// <summary>
		/// Each event here differs only in its delegate type, which fixes the argument list the
		/// native side sends. None has a body in this class, so there is nowhere here to intercept
		/// or filter a notification before handlers run.
		/// </summary>
		public virtual extern event _DWow2CtlEvents_OnRaiseEvent2EventHandler OnRaiseEvent2;
		public virtual extern event _DWow2CtlEvents_OnCharEventHandler OnChar;
		public virtual extern event _DWow2CtlEvents_OnKeyDownEventHandler OnKeyDown;
		public virtual extern event _DWow2CtlEvents_OnKeyUpEventHandler OnKeyUp;
		public virtual extern event _DWow2CtlEvents_OnShowContextMenuEventHandler OnShowContextMenu;
		public virtual extern event _DWow2CtlEvents_OnGetHostInfoEventHandler OnGetHostInfo;
		public virtual extern event _DWow2CtlEvents_OnShowUIEventHandler OnShowUI;
		public virtual extern event _DWow2CtlEvents_OnHideUIEventHandler OnHideUI;
		public virtual extern event _DWow2CtlEvents_OnUpdateUIEventHandler OnUpdateUI;
		public virtual extern event _DWow2CtlEvents_OnEnableModelessEventHandler OnEnableModeless;
		public virtual extern event _DWow2CtlEvents_OnDocWindowActivateEventHandler OnDocWindowActivate;
		public virtual extern event _DWow2CtlEvents_OnFrameWindowActivateEventHandler OnFrameWindowActivate;
		public virtual extern event _DWow2CtlEvents_OnResizeBorderEventHandler OnResizeBorder;
		public virtual extern event _DWow2CtlEvents_OnTranslateAcceleratorEventHandler OnTranslateAccelerator;
		public virtual extern event _DWow2CtlEvents_OnGetOptionKeyPathEventHandler OnGetOptionKeyPath;
		public virtual extern event _DWow2CtlEvents_OnTranslateUrlEventHandler OnTranslateUrl;
		public virtual extern event _DWow2CtlEvents_OnGetOverrideKeyPathEventHandler OnGetOverrideKeyPath;
		public virtual extern event _DWow2CtlEvents_OnGetExternalEventHandler OnGetExternal;
		public virtual extern event _DWow2CtlEvents_OnGetDropTargetEventHandler OnGetDropTarget;
		public virtual extern event _DWow2CtlEvents_OnFilterDataObjectEventHandler OnFilterDataObject;
		/// <summary>
		/// OnBeforeNavigate belongs to the same default source as the other events. Its handler's
		/// parameters, including any that the native side reads back, are defined by its delegate
		/// type, not here.
		/// </summary>
		public virtual extern event _DWow2CtlEvents_OnBeforeNavigateEventHandler OnBeforeNavigate;
		public virtual extern event _DWow2CtlEvents_OnNavigateCompleteEventHandler OnNavigateComplete;
		public virtual extern event _DWow2CtlEvents_OnDownloadCompleteEventHandler OnDownloadComplete;
		public virtual extern event _DWow2CtlEvents_OnDownloadBeginEventHandler OnDownloadBegin;
		public virtual extern event _DWow2CtlEvents_OnDocumentCompleteEventHandler OnDocumentComplete;
		public virtual extern event _DWow2CtlEvents_OnStatusTextChangeEventHandler OnStatusTextChange;
		public virtual extern event _DWow2CtlEvents_OnCommandStateChangeEventHandler OnCommandStateChange;
		public virtual extern event _DWow2CtlEvents_OnProgressChangeEventHandler OnProgressChange;
		public virtual extern event _DWow2CtlEvents_OnFileDownloadEventHandler OnFileDownload;
		/// <summary>
		/// OnNavigateError is delivered through the default source like its neighbours; subscribing
		/// to it does not subscribe to OnNavigateComplete or OnDocumentComplete.
		/// </summary>
		public virtual extern event _DWow2CtlEvents_OnNavigateErrorEventHandler OnNavigateError;
		public virtual extern event _DWow2CtlEvents_OnNewWindowEventHandler OnNewWindow;
		public virtual extern event _DWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler OnPrivacyImpactedStateChange;
		public virtual extern event _DWow2CtlEvents_OnSetSecureLockIconEventHandler OnSetSecureLockIcon;
		public virtual extern event _DWow2CtlEvents_OnClientToHostWindowEventHandler OnClientToHostWindow;
		public virtual extern event _DWow2CtlEvents_OnFullScreenEventHandler OnFullScreen;
		public virtual extern event _DWow2CtlEvents_OnMenuBarEventHandler OnMenuBar;
		public virtual extern event _DWow2CtlEvents_OnQuitEventHandler OnQuit;
		public virtual extern event _DWow2CtlEvents_OnTheaterModeEventHandler OnTheaterMode;
		public virtual extern event _DWow2CtlEvents_OnToolBarEventHandler OnToolBar;
		public virtual extern event _DWow2CtlEvents_OnStatusBarEventHandler OnStatusBar;
		public virtual extern event _DWow2CtlEvents_OnVisibleEventHandler OnVisible;
		public virtual extern event _DWow2CtlEvents_OnPropertyChangeEventHandler OnPropertyChange;
		public virtual extern event _DWow2CtlEvents_OnTitleChangeEventHandler OnTitleChange;
		public virtual extern event _DWow2CtlEvents_OnWindowClosingEventHandler OnWindowClosing;
		public virtual extern event _DWow2CtlEvents_OnWindowSetResizableEventHandler OnWindowSetResizable;
		public virtual extern event _DWow2CtlEvents_OnWindowSetLeftEventHandler OnWindowSetLeft;
		public virtual extern event _DWow2CtlEvents_OnWindowSetTopEventHandler OnWindowSetTop;
		public virtual extern event _DWow2CtlEvents_OnWindowSetWidthEventHandler OnWindowSetWidth;
		public virtual extern event _DWow2CtlEvents_OnWindowSetHeightEventHandler OnWindowSetHeight;
		public virtual extern event _DWow2CtlEvents_OnPrintTemplateInstantiationEventHandler OnPrintTemplateInstantiation;
		public virtual extern event _DWow2CtlEvents_OnPrintTemplateTeardownEventHandler OnPrintTemplateTeardown;
		/// <summary>
		/// OnNewWindow3 and OnNewWindow are separate events with separate delegate types.
		/// Subscribing to one does not subscribe to the other.
		/// </summary>
		public virtual extern event _DWow2CtlEvents_OnNewWindow3EventHandler OnNewWindow3;

		/// <summary>
		/// Accessors of the second source IWow2CtlEvents, served by IWow2CtlEvents_EventProvider.
		/// </summary>
		public virtual extern void add_OnRaiseEvent(IWow2CtlEvents_OnRaiseEventEventHandler handler);
		/// <summary>
		/// remove_ should be given the same delegate instance that was passed to the matching add_,
		/// since the subscription to drop is found by delegate equality.
		/// </summary>
		public virtual extern void remove_OnRaiseEvent(IWow2CtlEvents_OnRaiseEventEventHandler handler);
		/// <summary>
		/// These are plain methods, not C# events, because C# cannot declare a second event with
		/// the same name as one from the default source. Call add_OnRaiseEvent2 directly to
		/// subscribe through the second source.
		/// </summary>
		public virtual extern void add_OnRaiseEvent2(IWow2CtlEvents_OnRaiseEvent2EventHandler handler);
		public virtual extern void remove_OnRaiseEvent2(IWow2CtlEvents_OnRaiseEvent2EventHandler handler);
		/// <summary>
		/// The parameter types are the IWow2CtlEvents_ delegates. A handler built as a
		/// _DWow2CtlEvents_ delegate is a different type and cannot be passed here without wrapping
		/// its target method in a new delegate.
		/// </summary>
		public virtual extern void add_OnChar(IWow2CtlEvents_OnCharEventHandler handler);
		public virtual extern void remove_OnChar(IWow2CtlEvents_OnCharEventHandler handler);
		public virtual extern void add_OnKeyDown(IWow2CtlEvents_OnKeyDownEventHandler handler);
		public virtual extern void remove_OnKeyDown(IWow2CtlEvents_OnKeyDownEventHandler handler);
		public virtual extern void add_OnKeyUp(IWow2CtlEvents_OnKeyUpEventHandler handler);
		public virtual extern void remove_OnKeyUp(IWow2CtlEvents_OnKeyUpEventHandler handler);
		public virtual extern void add_OnShowContextMenu(IWow2CtlEvents_OnShowContextMenuEventHandler handler);
		public virtual extern void remove_OnShowContextMenu(IWow2CtlEvents_OnShowContextMenuEventHandler handler);
		public virtual extern void add_OnGetHostInfo(IWow2CtlEvents_OnGetHostInfoEventHandler handler);
		public virtual extern void remove_OnGetHostInfo(IWow2CtlEvents_OnGetHostInfoEventHandler handler);
		public virtual extern void add_OnShowUI(IWow2CtlEvents_OnShowUIEventHandler handler);
		public virtual extern void remove_OnShowUI(IWow2CtlEvents_OnShowUIEventHandler handler);
		public virtual extern void add_OnHideUI(IWow2CtlEvents_OnHideUIEventHandler handler);
		public virtual extern void remove_OnHideUI(IWow2CtlEvents_OnHideUIEventHandler handler);
		public virtual extern void add_OnUpdateUI(IWow2CtlEvents_OnUpdateUIEventHandler handler);
		public virtual extern void remove_OnUpdateUI(IWow2CtlEvents_OnUpdateUIEventHandler handler);
		public virtual extern void add_OnEnableModeless(IWow2CtlEvents_OnEnableModelessEventHandler handler);
		public virtual extern void remove_OnEnableModeless(IWow2CtlEvents_OnEnableModelessEventHandler handler);
		public virtual extern void add_OnDocWindowActivate(IWow2CtlEvents_OnDocWindowActivateEventHandler handler);
		public virtual extern void remove_OnDocWindowActivate(IWow2CtlEvents_OnDocWindowActivateEventHandler handler);
		public virtual extern void add_OnFrameWindowActivate(IWow2CtlEvents_OnFrameWindowActivateEventHandler handler);
		public virtual extern void remove_OnFrameWindowActivate(IWow2CtlEvents_OnFrameWindowActivateEventHandler handler);
		public virtual extern void add_OnResizeBorder(IWow2CtlEvents_OnResizeBorderEventHandler handler);
		public virtual extern void remove_OnResizeBorder(IWow2CtlEvents_OnResizeBorderEventHandler handler);
		/// <summary>
		/// Accelerator notifications from the second source use their own delegate type, just like
		/// every other pair in this list.
		/// </summary>
		public virtual extern void add_OnTranslateAccelerator(IWow2CtlEvents_OnTranslateAcceleratorEventHandler handler);
		public virtual extern void remove_OnTranslateAccelerator(IWow2CtlEvents_OnTranslateAcceleratorEventHandler handler);
		public virtual extern void add_OnGetOptionKeyPath(IWow2CtlEvents_OnGetOptionKeyPathEventHandler handler);
		public virtual extern void remove_OnGetOptionKeyPath(IWow2CtlEvents_OnGetOptionKeyPathEventHandler handler);
		public virtual extern void add_OnTranslateUrl(IWow2CtlEvents_OnTranslateUrlEventHandler handler);
		public virtual extern void remove_OnTranslateUrl(IWow2CtlEvents_OnTranslateUrlEventHandler handler);
		public virtual extern void add_OnGetOverrideKeyPath(IWow2CtlEvents_OnGetOverrideKeyPathEventHandler handler);
		public virtual extern void remove_OnGetOverrideKeyPath(IWow2CtlEvents_OnGetOverrideKeyPathEventHandler handler);
		public virtual extern void add_OnGetExternal(IWow2CtlEvents_OnGetExternalEventHandler handler);
		public virtual extern void remove_OnGetExternal(IWow2CtlEvents_OnGetExternalEventHandler handler);
		public virtual extern void add_OnGetDropTarget(IWow2CtlEvents_OnGetDropTargetEventHandler handler);
		public virtual extern void remove_OnGetDropTarget(IWow2CtlEvents_OnGetDropTargetEventHandler handler);
		public virtual extern void add_OnFilterDataObject(IWow2CtlEvents_OnFilterDataObjectEventHandler handler);
		public virtual extern void remove_OnFilterDataObject(IWow2CtlEvents_OnFilterDataObjectEventHandler handler);
		public virtual extern void add_OnBeforeNavigate(IWow2CtlEvents_OnBeforeNavigateEventHandler handler);
		public virtual extern void remove_OnBeforeNavigate(IWow2CtlEvents_OnBeforeNavigateEventHandler handler);
		public virtual extern void add_OnNavigateComplete(IWow2CtlEvents_OnNavigateCompleteEventHandler handler);
		public virtual extern void remove_OnNavigateComplete(IWow2CtlEvents_OnNavigateCompleteEventHandler handler);
		public virtual extern void add_OnDownloadComplete(IWow2CtlEvents_OnDownloadCompleteEventHandler handler);
		public virtual extern void remove_OnDownloadComplete(IWow2CtlEvents_OnDownloadCompleteEventHandler handler);
		public virtual extern void add_OnDownloadBegin(IWow2CtlEvents_OnDownloadBeginEventHandler handler);
		public virtual extern void remove_OnDownloadBegin(IWow2CtlEvents_OnDownloadBeginEventHandler handler);
		public virtual extern void add_OnDocumentComplete(IWow2CtlEvents_OnDocumentCompleteEventHandler handler);
		public virtual extern void remove_OnDocumentComplete(IWow2CtlEvents_OnDocumentCompleteEventHandler handler);
		public virtual extern void add_OnStatusTextChange(IWow2CtlEvents_OnStatusTextChangeEventHandler handler);
		public virtual extern void remove_OnStatusTextChange(IWow2CtlEvents_OnStatusTextChangeEventHandler handler);
		public virtual extern void add_OnCommandStateChange(IWow2CtlEvents_OnCommandStateChangeEventHandler handler);
		public virtual extern void remove_OnCommandStateChange(IWow2CtlEvents_OnCommandStateChangeEventHandler handler);
		public virtual extern void add_OnProgressChange(IWow2CtlEvents_OnProgressChangeEventHandler handler);
		public virtual extern void remove_OnProgressChange(IWow2CtlEvents_OnProgressChangeEventHandler handler);
		public virtual extern void add_OnFileDownload(IWow2CtlEvents_OnFileDownloadEventHandler handler);
		public virtual extern void remove_OnFileDownload(IWow2CtlEvents_OnFileDownloadEventHandler handler);
		public virtual extern void add_OnNavigateError(IWow2CtlEvents_OnNavigateErrorEventHandler handler);
		public virtual extern void remove_OnNavigateError(IWow2CtlEvents_OnNavigateErrorEventHandler handler);
		public virtual extern void add_OnNewWindow(IWow2CtlEvents_OnNewWindowEventHandler handler);
		public virtual extern void remove_OnNewWindow(IWow2CtlEvents_OnNewWindowEventHandler handler);
		/// <summary>
		/// Each add_/remove_ pair takes exactly one handler and returns nothing, so a failed
		/// subscription can only surface as an exception.
		/// </summary>
		public virtual extern void add_OnPrivacyImpactedStateChange(IWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler handler);
		public virtual extern void remove_OnPrivacyImpactedStateChange(IWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler handler);
		public virtual extern void add_OnSetSecureLockIcon(IWow2CtlEvents_OnSetSecureLockIconEventHandler handler);
		public virtual extern void remove_OnSetSecureLockIcon(IWow2CtlEvents_OnSetSecureLockIconEventHandler handler);
		public virtual extern void add_OnClientToHostWindow(IWow2CtlEvents_OnClientToHostWindowEventHandler handler);
		public virtual extern void remove_OnClientToHostWindow(IWow2CtlEvents_OnClientToHostWindowEventHandler handler);
		public virtual extern void add_OnFullScreen(IWow2CtlEvents_OnFullScreenEventHandler handler);
		public virtual extern void remove_OnFullScreen(IWow2CtlEvents_OnFullScreenEventHandler handler);
		public virtual extern void add_OnMenuBar(IWow2CtlEvents_OnMenuBarEventHandler handler);
		public virtual extern void remove_OnMenuBar(IWow2CtlEvents_OnMenuBarEventHandler handler);
		public virtual extern void add_OnQuit(IWow2CtlEvents_OnQuitEventHandler handler);
		public virtual extern void remove_OnQuit(IWow2CtlEvents_OnQuitEventHandler handler);
		public virtual extern void add_OnTheaterMode(IWow2CtlEvents_OnTheaterModeEventHandler handler);
		public virtual extern void remove_OnTheaterMode(IWow2CtlEvents_OnTheaterModeEventHandler handler);
		public virtual extern void add_OnToolBar(IWow2CtlEvents_OnToolBarEventHandler handler);
		public virtual extern void remove_OnToolBar(IWow2CtlEvents_OnToolBarEventHandler handler);
		public virtual extern void add_OnStatusBar(IWow2CtlEvents_OnStatusBarEventHandler handler);
		public virtual extern void remove_OnStatusBar(IWow2CtlEvents_OnStatusBarEventHandler handler);
		public virtual extern void add_OnVisible(IWow2CtlEvents_OnVisibleEventHandler handler);
		public virtual extern void remove_OnVisible(IWow2CtlEvents_OnVisibleEventHandler handler);
		public virtual extern void add_OnPropertyChange(IWow2CtlEvents_OnPropertyChangeEventHandler handler);
		public virtual extern void remove_OnPropertyChange(IWow2CtlEvents_OnPropertyChangeEventHandler handler);
		public virtual extern void add_OnTitleChange(IWow2CtlEvents_OnTitleChangeEventHandler handler);
		public virtual extern void remove_OnTitleChange(IWow2CtlEvents_OnTitleChangeEventHandler handler);
		public virtual extern void add_OnWindowClosing(IWow2CtlEvents_OnWindowClosingEventHandler handler);
		public virtual extern void remove_OnWindowClosing(IWow2CtlEvents_OnWindowClosingEventHandler handler);
		public virtual extern void add_OnWindowSetResizable(IWow2CtlEvents_OnWindowSetResizableEventHandler handler);
		public virtual extern void remove_OnWindowSetResizable(IWow2CtlEvents_OnWindowSetResizableEventHandler handler);
		public virtual extern void add_OnWindowSetLeft(IWow2CtlEvents_OnWindowSetLeftEventHandler handler);
		public virtual extern void remove_OnWindowSetLeft(IWow2CtlEvents_OnWindowSetLeftEventHandler handler);
		public virtual extern void add_OnWindowSetTop(IWow2CtlEvents_OnWindowSetTopEventHandler handler);
		public virtual extern void remove_OnWindowSetTop(IWow2CtlEvents_OnWindowSetTopEventHandler handler);
		public virtual extern void add_OnWindowSetWidth(IWow2CtlEvents_OnWindowSetWidthEventHandler handler);
		public virtual extern void remove_OnWindowSetWidth(IWow2CtlEvents_OnWindowSetWidthEventHandler handler);
		public virtual extern void add_OnWindowSetHeight(IWow2CtlEvents_OnWindowSetHeightEventHandler handler);
		public virtual extern void remove_OnWindowSetHeight(IWow2CtlEvents_OnWindowSetHeightEventHandler handler);
		public virtual extern void add_OnPrintTemplateInstantiation(IWow2CtlEvents_OnPrintTemplateInstantiationEventHandler handler);
		public virtual extern void remove_OnPrintTemplateInstantiation(IWow2CtlEvents_OnPrintTemplateInstantiationEventHandler handler);
		public virtual extern void add_OnPrintTemplateTeardown(IWow2CtlEvents_OnPrintTemplateTeardownEventHandler handler);
		public virtual extern void remove_OnPrintTemplateTeardown(IWow2CtlEvents_OnPrintTemplateTeardownEventHandler handler);
		public virtual extern void add_OnNewWindow3(IWow2CtlEvents_OnNewWindow3EventHandler handler);
		/// <summary>
		/// The add_/remove_ pairs match the 53 events above one-for-one, with the same names in the
		/// same order. Any change to the event set has to stay mirrored in both lists.
		/// </summary>
		public virtual extern void remove_OnNewWindow3(IWow2CtlEvents_OnNewWindow3EventHandler handler);
	}
}
