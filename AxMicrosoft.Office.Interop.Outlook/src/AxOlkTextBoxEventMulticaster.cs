/*
 * Receives text box events through the implemented OlkTextBoxEvents interface and forwards each
 * one to the owning AxOlkTextBox. Each handler wraps its arguments in a new object and calls the
 * parent's matching Raise method, with the parent as sender. The interface passes cancel, keyCode
 * and keyAscii by ref. For these, the handler copies the value into the holder, makes the call,
 * then writes the holder's field back, so a value changed during the call returns to whoever
 * invoked the interface method.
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
	/// No class interface is generated, so COM sees only the OlkTextBoxEvents members.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxOlkTextBoxEventMulticaster : Microsoft.Office.Interop.Outlook.OlkTextBoxEvents
	{
		
		/// <summary>
		/// Set once by the constructor; it is both the call target and the sender of every
		/// forwarded event.
		/// </summary>
		private AxOlkTextBox parent;

        public AxOlkTextBoxEventMulticaster(AxOlkTextBox parent){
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
        /// Mouse arguments arrive by value, so nothing is read back from the holder after the call.
        /// </summary>
        public virtual void MouseDown(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y){
            OlkTextBoxEvents_MouseDownEvent e = new OlkTextBoxEvents_MouseDownEvent(button,shift,x,y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        public virtual void MouseMove(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y){
            OlkTextBoxEvents_MouseMoveEvent e = new OlkTextBoxEvents_MouseMoveEvent(button,shift,x,y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void MouseUp(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y){
            OlkTextBoxEvents_MouseUpEvent e = new OlkTextBoxEvents_MouseUpEvent(button,shift,x,y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        public virtual void Enter(){
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnEnterEvent(parent, e);
        }

        /// <summary>
        /// Example: cancel arrives false; if e.cancel is true once RaiseOnExit returns, true is
        /// written back through the ref parameter.
        /// </summary>
        public virtual void Exit(ref System.Boolean cancel){
            OlkTextBoxEvents_ExitEvent e = new OlkTextBoxEvents_ExitEvent(cancel);
            parent.RaiseOnExit(parent, e);
            cancel = e.cancel;
        }

        /// <summary>
        /// Only keyCode is written back; shift is not a ref parameter, so a changed e.shift does
        /// not reach the caller.
        /// </summary>
        public virtual void KeyDown(ref System.Int32 keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift){
            OlkTextBoxEvents_KeyDownEvent e = new OlkTextBoxEvents_KeyDownEvent(keyCode,shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
        }

        /// <summary>
        /// A keyAscii of 65 stays 65 unless e.keyAscii holds another value after the call, which
        /// then replaces it.
        /// </summary>
        public virtual void KeyPress(ref System.Int32 keyAscii){
            OlkTextBoxEvents_KeyPressEvent e = new OlkTextBoxEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }

        public virtual void KeyUp(ref System.Int32 keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift){
            OlkTextBoxEvents_KeyUpEvent e = new OlkTextBoxEvents_KeyUpEvent(keyCode,shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        public virtual void Change(){
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnChange(parent, e);
        }

        public virtual void AfterUpdate(){
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnAfterUpdate(parent, e);
        }

        /// <summary>
        /// Same copy-in, call, write-back order as Exit; assigning before the Raise call would
        /// return the unchanged value.
        /// </summary>
        public virtual void BeforeUpdate(ref System.Boolean cancel){
            OlkTextBoxEvents_BeforeUpdateEvent e = new OlkTextBoxEvents_BeforeUpdateEvent(cancel);
            parent.RaiseOnBeforeUpdate(parent, e);
            cancel = e.cancel;
        }
	}
}
