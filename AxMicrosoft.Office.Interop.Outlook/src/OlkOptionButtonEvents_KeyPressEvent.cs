/*
 * Wraps the character code of the option button's KeyPress event in a writable field.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkOptionButtonEvents_KeyPressEvent
	{
		public int keyAscii;

		public OlkOptionButtonEvents_KeyPressEvent(int keyAscii)
		{
			this.keyAscii = keyAscii;
		}
	}
}
