/*
 * Holds the KeyPress character code; the multicaster writes keyAscii back to its ref parameter
 * after the Raise call.
 */
using Microsoft.Win32;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using Microsoft.Office.Interop.Outlook;
using stdole;

namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkTextBoxEvents_KeyPressEvent
	{
		
		public int keyAscii;

        public OlkTextBoxEvents_KeyPressEvent(int keyAscii){
            this.keyAscii = keyAscii;
        }
	}
}
