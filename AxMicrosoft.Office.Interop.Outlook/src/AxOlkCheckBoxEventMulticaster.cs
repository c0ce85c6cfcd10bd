/*
 * Implements the control's COM event interface and turns each callback into a call to the matching
 * RaiseOn method on the owning AxOlkCheckBox, passing the wrapper as sender. Arguments are packed
 * into the matching event object, or into a plain EventArgs when there are none. For callbacks
 * with by-ref parameters, the field is copied back from the event object after handlers run, so a
 * handler's change to cancel, keyCode or keyAscii reaches the control.
 */
using System;
using System.Runtime.InteropServices;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

using Microsoft.Office.Interop.Outlook;

namespace AxMicrosoft.Office.Interop.Outlook
{
	/// <summary>
	/// ClassInterfaceType.None exposes only the implemented event interface to COM, which is what
	/// the connection point calls through.
	/// </summary>
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public class AxOlkCheckBoxEventMulticaster : Microsoft.Office.Interop.Outlook.OlkCheckBoxEvents
	{
		public AxOlkCheckBoxEventMulticaster(AxOlkCheckBox parent)
		{
                        this.parent = parent;
		}

		/// <summary>
		/// Set once in the constructor; every callback dereferences it.
		/// </summary>
		private AxOlkCheckBox parent = null;
		#region OlkCheckBoxEvents Members

		public virtual void Click()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnClickEvent(parent, e);
		}

		public virtual void DoubleClick()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnDoubleClickEvent(parent, e);
		}

		public virtual void MouseDown(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
		{
                        // Button, shift state and the float coordinates are copied into the event
                        // object unchanged; nothing is returned to the control.
                        OlkCheckBoxEvents_MouseDownEvent e = new OlkCheckBoxEvents_MouseDownEvent(button, shift, x, y);
			parent.RaiseOnMouseDownEvent(parent, e);
		}

		public virtual void MouseMove(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
		{
                        OlkCheckBoxEvents_MouseMoveEvent e = new OlkCheckBoxEvents_MouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMouseMoveEvent(parent, e);
		}

		public virtual void MouseUp(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
		{
                        OlkCheckBoxEvents_MouseUpEvent e = new OlkCheckBoxEvents_MouseUpEvent(button, shift, x, y);
			parent.RaiseOnMouseUpEvent(parent, e);
		}

		public virtual void Enter()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnEnterEvent(parent, e);
		}

		public virtual void Exit(ref bool cancel)
		{
                        OlkCheckBoxEvents_ExitEvent e = new OlkCheckBoxEvents_ExitEvent(cancel);
			parent.RaiseOnExit(parent, e);
                        // Copying e.cancel into the ref parameter is what lets a handler cancel: a
                        // handler that sets e.cancel to true makes this callback return true.
                        cancel = e.cancel;
		}

		public virtual void KeyDown(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
		{
                        OlkCheckBoxEvents_KeyDownEvent e = new OlkCheckBoxEvents_KeyDownEvent(keyCode, shift);
			parent.RaiseOnKeyDownEvent(parent, e);
                        // Only keyCode is copied back; shift is passed by value, so a handler's
                        // change to e.shift never reaches the control.
                        keyCode = e.keyCode;
		}

		public virtual void KeyPress(ref int keyAscii)
		{
                        OlkCheckBoxEvents_KeyPressEvent e = new OlkCheckBoxEvents_KeyPressEvent(keyAscii);
			parent.RaiseOnKeyPressEvent(parent, e);
                        // A handler can change the character by assigning e.keyAscii; for example,
                        // setting it to 0 returns 0 to the control.
                        keyAscii = e.keyAscii;
		}

		public virtual void KeyUp(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
		{
                        OlkCheckBoxEvents_KeyUpEvent e = new OlkCheckBoxEvents_KeyUpEvent(keyCode, shift);
			parent.RaiseOnKeyUpEvent(parent, e);
                        // As in KeyDown, only keyCode travels back to the control.
                        keyCode = e.keyCode;
		}

		public virtual void Change()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnChange(parent, e);
		}

		public virtual void AfterUpdate()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnAfterUpdate(parent, e);
		}

		public virtual void BeforeUpdate(ref bool cancel)
		{
                        OlkCheckBoxEvents_BeforeUpdateEvent e = new OlkCheckBoxEvents_BeforeUpdateEvent(cancel);
			parent.RaiseOnBeforeUpdate(parent, e);
                        // Same copy-back as Exit; with several handlers, the value left in
                        // e.cancel after the last one runs is what returns.
                        cancel = e.cancel;
		}
		#endregion
	}
}
