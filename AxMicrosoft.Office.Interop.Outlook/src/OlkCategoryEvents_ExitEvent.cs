/*
 * Carries the cancel flag of a category control's Exit event so a handler can set it.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkCategoryEvents_ExitEvent
	{
		public bool cancel;

		public OlkCategoryEvents_ExitEvent(bool cancel)
		{
			this.cancel = cancel;
		}
	}
}
