/*
 * Sequential, 4-byte-packed record holding user, domain and password as raw pointers, each paired
 * with a length, plus flags; the marshaler does not manage the pointed-to memory.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace WOW2Lib
{
	[ComConversionLoss]
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct _COAUTHIDENTITY
	{
		[ComConversionLoss]
		public IntPtr User;

		public uint UserLength;

		[ComConversionLoss]
		public IntPtr Domain;

		public uint DomainLength;

		[ComConversionLoss]
		public IntPtr Password;

		public uint PasswordLength;

		public uint Flags;
	}
}
