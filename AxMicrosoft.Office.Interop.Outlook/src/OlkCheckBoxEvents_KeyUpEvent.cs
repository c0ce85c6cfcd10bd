/*
 * Carries a KeyUp callback's key code and shift state to handlers. The multicaster reads back only
 * keyCode, so changing shift has no effect on the control.
 */
using System.Drawing.Design;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

using Microsoft.Office.Interop.Outlook;

namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkCheckBoxEvents_KeyUpEvent
	{
                public int keyCode;

                public Microsoft.Office.Interop.Outlook.OlShiftState shift;

		public OlkCheckBoxEvents_KeyUpEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
		{
                        this.keyCode = keyCode;
			this.shift = shift;
		}
	}
}
