/*
 * Wraps the KeyPress callback's character code; keyAscii is copied back after handlers run, so a
 * handler can alter the reported key.
 */
using System.Drawing.Design;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

using Microsoft.Office.Interop.Outlook;

namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkCheckBoxEvents_KeyPressEvent
	{
                public int keyAscii;

		public OlkCheckBoxEvents_KeyPressEvent(int keyAscii)
		{
                        this.keyAscii = keyAscii;
		}
	}
}
