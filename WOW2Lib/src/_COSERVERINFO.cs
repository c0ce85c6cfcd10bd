/*
 * Server description: a Unicode name and a raw pointer to authentication info, placed between two
 * reserved uints in sequential, 4-byte-packed order.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace WOW2Lib
{
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	[ComConversionLoss]
	public struct _COSERVERINFO
	{
		public uint dwReserved1;

		[MarshalAs(UnmanagedType.LPWStr)]
		public string pwszName;

		[ComConversionLoss]
		public IntPtr pAuthInfo;

		public uint dwReserved2;
	}
}
