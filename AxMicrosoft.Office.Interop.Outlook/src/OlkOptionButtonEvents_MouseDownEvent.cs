/*
 * Carries the button, shift state and position of a mouse-down event on the option button, stored
 * exactly as passed in.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkOptionButtonEvents_MouseDownEvent
	{
		public Microsoft.Office.Interop.Outlook.OlMouseButton button;

		public Microsoft.Office.Interop.Outlook.OlShiftState shift;

		/// <summary>
		/// The coordinates are floats, copied unchanged from the event.
		/// </summary>
		public float x;

		public float y;

		public OlkOptionButtonEvents_MouseDownEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}
}
