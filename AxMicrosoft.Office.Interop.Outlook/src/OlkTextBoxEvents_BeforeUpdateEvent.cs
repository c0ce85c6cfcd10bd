/*
 * Carries the BeforeUpdate cancel flag; after the Raise call the multicaster copies cancel back to
 * its ref parameter.
 */
using Microsoft.Win32;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using Microsoft.Office.Interop.Outlook;
using stdole;

namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkTextBoxEvents_BeforeUpdateEvent
	{
		
		public bool cancel;

        public OlkTextBoxEvents_BeforeUpdateEvent(bool cancel){
            this.cancel = cancel;
        }
	}
}
