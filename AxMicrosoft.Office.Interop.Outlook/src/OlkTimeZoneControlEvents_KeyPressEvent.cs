/*
 * Holds one key-press event's character code in a public, writable field.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkTimeZoneControlEvents_KeyPressEvent
	{
		public int keyAscii;

		public OlkTimeZoneControlEvents_KeyPressEvent(int keyAscii)
		{
			this.keyAscii = keyAscii;
		}
	}
}
