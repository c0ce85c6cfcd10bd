/*
 * Carries the cancel flag of the date control's Exit event so a handler can set it.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkDateControlEvents_ExitEvent
	{
		public bool cancel;

		public OlkDateControlEvents_ExitEvent(bool cancel)
		{
			this.cancel = cancel;
		}
	}
}
