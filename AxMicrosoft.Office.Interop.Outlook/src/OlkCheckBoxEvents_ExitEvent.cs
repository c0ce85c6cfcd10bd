/*
 * Holds the Exit callback's cancel flag; the multicaster copies its final value back into the
 * control's by-ref argument.
 */
using System.Drawing.Design;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

using Microsoft.Office.Interop.Outlook;

namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkCheckBoxEvents_ExitEvent
	{
                public bool cancel;

		public OlkCheckBoxEvents_ExitEvent(bool cancel)
		{
                        this.cancel = cancel;
		}
	}
}
