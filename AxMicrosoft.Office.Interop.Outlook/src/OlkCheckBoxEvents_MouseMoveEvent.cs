/*
 * Carries the MouseMove callback's button, shift state and float x and y position to handlers. A
 * fresh object is built per callback and nothing is read back, so changing its fields reaches only
 * later handlers.
 */
using System.Drawing.Design;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

using Microsoft.Office.Interop.Outlook;

namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkCheckBoxEvents_MouseMoveEvent
	{
                public Microsoft.Office.Interop.Outlook.OlMouseButton button;

                public Microsoft.Office.Interop.Outlook.OlShiftState shift;

                public float x;

                public float y;

		public OlkCheckBoxEvents_MouseMoveEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
		{
                        this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}
}
