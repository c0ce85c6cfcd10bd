/*
 * Holds the time-zone control's Exit cancel flag. The sink's Exit method copies this flag back to
 * the control after the handlers run.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkTimeZoneControlEvents_ExitEvent
	{
		public bool cancel;

		public OlkTimeZoneControlEvents_ExitEvent(bool cancel)
		{
			this.cancel = cancel;
		}
	}
}
