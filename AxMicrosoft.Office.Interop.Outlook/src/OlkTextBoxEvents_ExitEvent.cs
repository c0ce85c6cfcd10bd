/*
 * Carries the Exit cancel flag; the multicaster copies cancel back to its ref parameter once the
 * Raise call returns.
 */
using Microsoft.Win32;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using Microsoft.Office.Interop.Outlook;
using stdole;

namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkTextBoxEvents_ExitEvent
	{
		
		public bool cancel;

        public OlkTextBoxEvents_ExitEvent(bool cancel){
            this.cancel = cancel;
        }
	}
}
