/*
 * Byte count plus a raw data pointer; callers must marshal the pointed-to bytes by hand.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace WOW2Lib
{
	[ComConversionLoss]
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct _BYTE_BLOB
	{
		public uint clSize;

		[ComConversionLoss]
		public IntPtr abData;
	}
}
