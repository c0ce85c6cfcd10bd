/*
 * Holds the key code and shift state of a text box KeyUp. After the Raise call the multicaster
 * copies only keyCode back to its ref parameter; shift is not returned.
 */
using Microsoft.Win32;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using Microsoft.Office.Interop.Outlook;
using stdole;

namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkTextBoxEvents_KeyUpEvent
	{
		
		public int keyCode;
		
		public Microsoft.Office.Interop.Outlook.OlShiftState shift;

        public OlkTextBoxEvents_KeyUpEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift){
            this.keyCode = keyCode;
            this.shift = shift;
        }
	}
}
