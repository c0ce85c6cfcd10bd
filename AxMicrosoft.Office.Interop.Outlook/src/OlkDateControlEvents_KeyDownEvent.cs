/*
 * Carries the key code and shift state of the date control's KeyDown event.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkDateControlEvents_KeyDownEvent
	{
		/// <summary>
		/// Public and writable, so a handler can substitute another key.
		/// </summary>
		public int keyCode;

		public Microsoft.Office.Interop.Outlook.OlShiftState shift;

		public OlkDateControlEvents_KeyDownEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}
}
