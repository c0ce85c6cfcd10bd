/*
 * Receives the label's events through the implemented OlkLabelEvents interface and passes each one
 * on to the owning AxOlkLabel wrapper. Every handler builds a new argument object from the
 * incoming values, a plain EventArgs for clicks or a typed holder for mouse events. It then calls
 * the parent's matching Raise method, with the parent as sender.
 */
using System;
using Microsoft.Win32;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Runtime.InteropServices;
using Microsoft.Office.Interop.Outlook;
using stdole;

namespace AxMicrosoft.Office.Interop.Outlook
{
	using System;

	/// <summary>
	/// With no class interface generated, COM sees only the OlkLabelEvents members of this class.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxOlkLabelEventMulticaster : Microsoft.Office.Interop.Outlook.OlkLabelEvents
	{
		
		/// <summary>
		/// Set once by the constructor; it is both the target of every forwarded call and the
		/// sender passed with it.
		/// </summary>
		private AxOlkLabel parent;

        public AxOlkLabelEventMulticaster(AxOlkLabel parent){
            this.parent = parent;
        }

        public virtual void Click(){
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnClickEvent(parent, e);
        }

        public virtual void DoubleClick(){
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnDoubleClickEvent(parent, e);
        }

        /// <summary>
        /// Mouse arguments arrive by value, so the holder is not read back after the Raise call,
        /// unlike the ref handlers of the text box multicaster.
        /// </summary>
        public virtual void MouseDown(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y){
            OlkLabelEvents_MouseDownEvent e = new OlkLabelEvents_MouseDownEvent(button,shift,x,y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        public virtual void MouseMove(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y){
            OlkLabelEvents_MouseMoveEvent e = new OlkLabelEvents_MouseMoveEvent(button,shift,x,y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void MouseUp(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y){
            OlkLabelEvents_MouseUpEvent e = new OlkLabelEvents_MouseUpEvent(button,shift,x,y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }
	}
}
