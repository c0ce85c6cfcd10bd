/*
 * Carries the cancel flag of the option button's Exit event so a handler can set it.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkOptionButtonEvents_ExitEvent
	{
		public bool cancel;

		public OlkOptionButtonEvents_ExitEvent(bool cancel)
		{
			this.cancel = cancel;
		}
	}
}
