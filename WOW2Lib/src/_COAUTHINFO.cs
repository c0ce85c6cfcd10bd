/*
 * Authentication settings held as uint codes, plus a server principal name marshaled as a Unicode
 * string and a raw pointer to identity data that callers must manage themselves.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace WOW2Lib
{
	[ComConversionLoss]
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct _COAUTHINFO
	{
		public uint dwAuthnSvc;

		public uint dwAuthzSvc;

		[MarshalAs(UnmanagedType.LPWStr)]
		public string pwszServerPrincName;

		public uint dwAuthnLevel;

		public uint dwImpersonationLevel;

		[ComConversionLoss]
		public IntPtr pAuthIdentityData;

		public uint dwCapabilities;
	}
}
