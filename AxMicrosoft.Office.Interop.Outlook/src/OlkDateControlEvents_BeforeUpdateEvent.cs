/*
 * Carries the cancel flag of the date control's BeforeUpdate event. Setting it to true vetoes the
 * update.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkDateControlEvents_BeforeUpdateEvent
	{
		public bool cancel;

		public OlkDateControlEvents_BeforeUpdateEvent(bool cancel)
		{
			this.cancel = cancel;
		}
	}
}
