/*
 * COM-imported dual interface exposing five read-only properties, reachable through the vtable or
 * through IDispatch with DispIds 1 to 5. The properties match the fields of the WOWDOCHOSTUIINFO
 * struct, so the same data can be read from a COM object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WOW2Lib
{
	[Guid("33B0F144-2F10-4E10-B22F-A1CD6F73C7B5")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IWowDocHostUiInfo
	{
		[DispId(1)]
		int Size
		{
			// InternalCall on a ComImport interface means the runtime forwards this getter to the
			// COM object, so there is no managed body.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(1)]
			get;
		}

		[DispId(2)]
		int Flags
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(2)]
			get;
		}

		[DispId(3)]
		int DoubleClick
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(3)]
			get;
		}

		[DispId(4)]
		string HostCss
		{
			// The BSTR return value is converted into a managed string by the marshaler.
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(4)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(5)]
		string HostNS
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(5)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}
	}
}
