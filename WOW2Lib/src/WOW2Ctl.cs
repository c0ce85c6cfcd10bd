using System.Runtime.InteropServices;

namespace WOW2Lib
{
	/// <summary>
	/// Coclass interface: the default interface IWow2Ctl (whose Guid it shares) joined with the
	/// events of the default source _DWow2CtlEvents. CoClass makes "new WOW2Ctl()" create a
	/// WOW2CtlClass.
	/// </summary>
	[ComImport]
	[Guid("7BD82212-A89A-49EF-936A-5B286520D2C7")]
	[CoClass(typeof(WOW2CtlClass))]
	public interface WOW2Ctl : IWow2Ctl, _DWow2CtlEvents_Event
	{
	}
}
