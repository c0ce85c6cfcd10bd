/*
 * Describes a scriptable browser control's COM interface so managed code can drive it: navigation,
 * printing, loading HTML, dialogs, raising events, and properties for content, appearance and
 * behavior. The interface is dual, so a call can go through the vtable, where declaration order
 * must match the native layout, or through IDispatch by each member's DispId. For that reason both
 * the order and the DispIds must stay as they are. Strings travel as BSTRs and object arguments as
 * VARIANTs or IDispatch pointers. Bool values use VARIANT_BOOL, the interop default on COM
 * interfaces.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Reflection;

namespace WOW2Lib
{
	[ComImport]
	[Guid("7BD82212-A89A-49EF-936A-5B286520D2C7")]
	[DefaultMember("CurrentHTML")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IWow2Ctl
	{
		/// <summary>
		/// Properties, with the DispIds AxWOW2Ctl gives them; CurrentHTML (DispId 0) is the default
		/// member.
		/// </summary>
		[DispId(0)]
		string CurrentHTML
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// CurrentURL has only a getter, unlike URL (DispId 100), which has both accessors.
		/// </summary>
		[DispId(1)]
		string CurrentURL
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(1)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Each optional argument is a VARIANT passed by reference. A C# caller of this COM
		/// interface may omit them, and the runtime then passes Type.Missing, which COM receives as
		/// a missing parameter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		void Navigate([In, MarshalAs(UnmanagedType.BStr)] string strUrl, [In][Optional][MarshalAs(UnmanagedType.Struct)] ref object pvtFlags, [In][Optional][MarshalAs(UnmanagedType.Struct)] ref object pvtTargetFrameName, [MarshalAs(UnmanagedType.Struct)][In][Optional] ref object pvtPostData, [MarshalAs(UnmanagedType.Struct)][In][Optional] ref object pvtHeaders);

		/// <summary>
		/// Navigate2 differs from Navigate in taking the URL itself as a by-reference VARIANT, so
		/// its first argument is required.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Navigate2([In][MarshalAs(UnmanagedType.Struct)] ref object pvtURL, [Optional][MarshalAs(UnmanagedType.Struct)][In] ref object pvtFlags, [MarshalAs(UnmanagedType.Struct)][In][Optional] ref object pvtTargetFrameName, [MarshalAs(UnmanagedType.Struct)][In][Optional] ref object pvtPostData, [MarshalAs(UnmanagedType.Struct)][In][Optional] ref object pvtHeaders);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		void GoBack();

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GoForward();

		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void RefreshPage();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(7)]
		void Stop();

		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void PrintPage([In] ePrintOpt eOpt);

		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void PrintTemplate([In, MarshalAs(UnmanagedType.BStr)] string strTemplatePath, [In] ePrintTemplateCmd eCmd, [In] ePrintOpt eOpt);

		[DispId(10)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void InPlaceActivateCtl();

		/// <summary>
		/// The VARIANT result is unwrapped to the matching managed type, and an empty VARIANT comes
		/// back as null.
		/// </summary>
		[DispId(11)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object GetProperty([In, MarshalAs(UnmanagedType.BStr)] string strPropName);

		[DispId(12)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object ShowHTMLDialog([In, MarshalAs(UnmanagedType.BStr)] string bstrUrl, [In, MarshalAs(UnmanagedType.Struct)] ref object pvarArgs, [In, MarshalAs(UnmanagedType.BStr)] string bstrOptions);

		/// <summary>
		/// pObj is marshalled as an IDispatch pointer, so any object passed here must be reachable
		/// through IDispatch.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(13)]
		void SetExternal([In, MarshalAs(UnmanagedType.IDispatch)] object pObj);

		/// <summary>
		/// FHidden hides this member from type-library browsers while leaving it callable.
		/// </summary>
		[DispId(14)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void RaiseEvent([In, MarshalAs(UnmanagedType.IDispatch)] object pdispObj, [In, MarshalAs(UnmanagedType.Struct)] object vtParam1, [In, MarshalAs(UnmanagedType.Struct)] object vtParam2);

		/// <summary>
		/// RaiseEvent2 is hidden in the same way as RaiseEvent, but it takes two BSTRs instead of a
		/// dispatch object and two VARIANTs.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(15)]
		void RaiseEvent2([In, MarshalAs(UnmanagedType.BStr)] string strParam1, [In, MarshalAs(UnmanagedType.BStr)] string strParam2);

		/// <summary>
		/// The C# defaults mean that EnableAccelerator(k) sends the same call as
		/// EnableAccelerator(k, 0, true).
		/// </summary>
		[DispId(16)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void EnableAccelerator([In] int lKeyCode, [In] int lVirtExtKey = 0, [In] bool bState = true);

		/// <summary>
		/// SetWebBrowser and GetWebBrowser both pass the browser object as an IDispatch pointer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(17)]
		void SetWebBrowser([MarshalAs(UnmanagedType.IDispatch)] object pWebBrowser);

		[DispId(18)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object GetWebBrowser();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(19)]
		void GoHome();

		[DispId(20)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GoSearch();

		/// <summary>
		/// vtHTML is sent as a VARIANT, not a BSTR, so the managed value's type sets the VARIANT
		/// type; a string, for example, becomes VT_BSTR.
		/// </summary>
		[DispId(21)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void LoadHTML([In, MarshalAs(UnmanagedType.Struct)] object vtHTML);

		/// <summary>
		/// Custom's get and set (by reference) sit beside let_Custom, the by-value put of DispId 22.
		/// </summary>
		[DispId(22)]
		object Custom
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(22)]
			[return: MarshalAs(UnmanagedType.IDispatch)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(22)]
			[param: MarshalAs(UnmanagedType.IDispatch)]
			set;
		}

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(22)]
		[SpecialName]
		void let_Custom([In, MarshalAs(UnmanagedType.IDispatch)] object ppCustomObj);

		[DispId(23)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetFileLicense([In, MarshalAs(UnmanagedType.BStr)] string sLicenseKey);

		/// <summary>
		/// HTML and the appearance properties below use negative DispIds, from the range COM
		/// reserves for standard control properties, while the other members use positive ones.
		/// </summary>
		[DispId(-517)]
		string HTML
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-517)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-517)]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		[DispId(100)]
		string URL
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(100)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(100)]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		[DispId(-520)]
		eAppearance Appearance
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-520)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-520)]
			set;
		}

		[DispId(-514)]
		bool Enabled
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-514)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-514)]
			set;
		}

		[DispId(-516)]
		bool TabStop
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-516)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-516)]
			set;
		}

		[DispId(-519)]
		bool BorderVisible
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-519)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-519)]
			set;
		}

		[DispId(-503)]
		uint BorderColor
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-503)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(-503)]
			set;
		}

		/// <summary>
		/// 0x66 to 0x6c are 102 to 108, which continue after URL's 100; 101 is not used in this
		/// interface.
		/// </summary>
		[DispId(0x67)]
		bool EnableContextMenu
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x67)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x67)]
			set;
		}

		[DispId(0x68)]
		bool EnableAllAccelerators
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x68)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x68)]
			set;
		}

		/// <summary>
		/// For vtable calls the declaration order counts, not the DispId, so ScrollbarStyle (0x66)
		/// must stay after EnableAllAccelerators (0x68).
		/// </summary>
		[DispId(0x66)]
		eScrollbarStyle ScrollbarStyle
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x66)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x66)]
			set;
		}

		[DispId(0x69)]
		bool AllowTextSelect
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x69)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x69)]
			set;
		}

		[DispId(0x6a)]
		eMode WowMode
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x6a)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x6a)]
			set;
		}

		[DispId(0x6b)]
		bool Offline
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x6b)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x6b)]
			set;
		}

		/// <summary>
		/// Busy has only a getter, and as the last member it holds the last vtable slot.
		/// </summary>
		[DispId(0x6c)]
		bool Busy
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0x6c)]
			get;
		}
	}
}
