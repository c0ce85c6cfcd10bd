/*
 * Carries the BeforeUpdate callback's by-ref cancel flag to handlers as a mutable public field
 * that the multicaster reads back afterwards.
 */
using System.Drawing.Design;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

using Microsoft.Office.Interop.Outlook;

namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkCheckBoxEvents_BeforeUpdateEvent
	{
                public bool cancel;

		public OlkCheckBoxEvents_BeforeUpdateEvent(bool cancel)
		{
                        this.cancel = cancel;
		}
	}
}
