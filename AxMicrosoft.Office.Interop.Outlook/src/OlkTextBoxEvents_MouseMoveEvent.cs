/*
 * Holds the button, shift state and coordinates of a text box mouse-move.
 * AxOlkTextBoxEventMulticaster.MouseMove creates it and passes it to the parent's Raise call; the
 * constructor copies each argument unchanged into a public field.
 */
using Microsoft.Win32;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using Microsoft.Office.Interop.Outlook;
using stdole;

namespace AxMicrosoft.Office.Interop.Outlook
{
	public class OlkTextBoxEvents_MouseMoveEvent
	{
		
		public Microsoft.Office.Interop.Outlook.OlMouseButton button;
		
		public Microsoft.Office.Interop.Outlook.OlShiftState shift;
		
		/// <summary>
		/// Coordinates are stored exactly as received, with no conversion.
		/// </summary>
		public float x;
		
		public float y;

        public OlkTextBoxEvents_MouseMoveEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y){
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
	}
}
