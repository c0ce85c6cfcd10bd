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

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		public virtual extern void GoBack();

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GoForward();

		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void RefreshPage();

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

		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PrintTemplate([MarshalAs(UnmanagedType.BStr), In] string strTemplatePath, [In] ePrintTemplateCmd eCmd, [In] ePrintOpt eOpt);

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

		[DispId(17)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetWebBrowser([MarshalAs(UnmanagedType.IDispatch)] object pWebBrowser);

		[DispId(18)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object GetWebBrowser();

		[DispId(19)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GoHome();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(20)]
		public virtual extern void GoSearch();

		[DispId(21)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void LoadHTML([MarshalAs(UnmanagedType.Struct), In] object vtHTML);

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
	}
}
