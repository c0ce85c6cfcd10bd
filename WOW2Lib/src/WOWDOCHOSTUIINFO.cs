/*
 * Sequential, 4-byte-packed struct with three ints followed by two BSTR strings, laid out to match
 * a native structure when marshaled.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WOW2Lib
{
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct WOWDOCHOSTUIINFO
	{
		public int cbSize;

		public int lFlags;

		public int lDoubleClick;

		[MarshalAs(UnmanagedType.BStr)]
		public string strHostCss;

		[MarshalAs(UnmanagedType.BStr)]
		public string strHostNS;
	}
}
