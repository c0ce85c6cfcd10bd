/*
 * Turns combo box callbacks from the COM event interface into calls on the parent AxOlkComboBox's
 * raise methods, always passing the parent as sender. Events without data get a fresh EventArgs,
 * and events with data get a small carrier object built from the callback's arguments. For the
 * callbacks whose arguments are ref (Exit, KeyDown, KeyPress, BeforeUpdate), the carrier's field
 * is copied back into the ref argument after the raise call returns. That is how receivers can
 * cancel an action or replace a key value.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using System;

	using Microsoft.Win32;
	using System.Drawing.Design;

	/// <summary>
	/// Holds the mouse-down arguments for the parent's raise call. MouseDown never reads the fields
	/// back, so a receiver that changes them affects nothing outside the carrier.
	/// </summary>
	public class OlkComboBoxEvents_MouseDownEvent
	{
		public Microsoft.Office.Interop.Outlook.OlMouseButton button;
		public Microsoft.Office.Interop.Outlook.OlShiftState shift;
		public System.Single x;
		public System.Single y;
		public OlkComboBoxEvents_MouseDownEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, System.Single x, System.Single y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class OlkComboBoxEvents_MouseMoveEvent
	{
		public Microsoft.Office.Interop.Outlook.OlMouseButton button;
		public Microsoft.Office.Interop.Outlook.OlShiftState shift;
		public System.Single x;
		public System.Single y;
		public OlkComboBoxEvents_MouseMoveEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, System.Single x, System.Single y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class OlkComboBoxEvents_MouseUpEvent
	{
		public Microsoft.Office.Interop.Outlook.OlMouseButton button;
		public Microsoft.Office.Interop.Outlook.OlShiftState shift;
		public System.Single x;
		public System.Single y;
		public OlkComboBoxEvents_MouseUpEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, System.Single x, System.Single y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	/// <summary>
	/// Carries the Exit cancel flag. Exit reads this field after raising, so its value at that
	/// point becomes the result handed back through the ref argument.
	/// </summary>
	public class OlkComboBoxEvents_ExitEvent
	{
		public System.Boolean cancel;
		public OlkComboBoxEvents_ExitEvent(System.Boolean cancel)
		{
			this.cancel = cancel;
		}
	}

	/// <summary>
	/// KeyDown copies only keyCode back to the caller. Shift arrives by value, so a change to it
	/// here is not returned.
	/// </summary>
	public class OlkComboBoxEvents_KeyDownEvent
	{
		public System.Int32 keyCode;
		public Microsoft.Office.Interop.Outlook.OlShiftState shift;
		public OlkComboBoxEvents_KeyDownEvent(System.Int32 keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	/// <summary>
	/// KeyPress copies keyAscii back after raising. For example, if a receiver stores 65 here, the
	/// caller's keyAscii becomes 65.
	/// </summary>
	public class OlkComboBoxEvents_KeyPressEvent
	{
		public System.Int32 keyAscii;
		public OlkComboBoxEvents_KeyPressEvent(System.Int32 keyAscii)
		{
			this.keyAscii = keyAscii;
		}
	}

	public class OlkComboBoxEvents_KeyUpEvent
	{
		public System.Int32 keyCode;
		public Microsoft.Office.Interop.Outlook.OlShiftState shift;
		public OlkComboBoxEvents_KeyUpEvent(System.Int32 keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	/// <summary>
	/// BeforeUpdate copies this cancel flag back to its ref argument, just as Exit does.
	/// </summary>
	public class OlkComboBoxEvents_BeforeUpdateEvent
	{
		public System.Boolean cancel;
		public OlkComboBoxEvents_BeforeUpdateEvent(System.Boolean cancel)
		{
			this.cancel = cancel;
		}
	}

	/// <summary>
	/// With ClassInterfaceType.None, no class interface is generated for COM, so COM callers reach
	/// these methods only through the implemented OlkComboBoxEvents interface.
	/// </summary>
	[
		ClassInterface(ClassInterfaceType.None)
	]
	public class AxOlkComboBoxEventMulticaster : Microsoft.Office.Interop.Outlook.OlkComboBoxEvents
	{
		/// <summary>
		/// Each callback dereferences this reference without a check. A null parent therefore
		/// throws NullReferenceException on the first event.
		/// </summary>
		AxOlkComboBox parent;

		public AxOlkComboBoxEventMulticaster(AxOlkComboBox parent)
		{
			this.parent = parent;
		}


		/// <summary>
		/// Events without data build a new EventArgs on every call rather than sharing one
		/// instance.
		/// </summary>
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

		/// <summary>
		/// The four by-value arguments are copied into a new carrier. Nothing is written back
		/// because none of them is ref.
		/// </summary>
		public virtual void MouseDown(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
		{
			OlkComboBoxEvents_MouseDownEvent e = new OlkComboBoxEvents_MouseDownEvent(button, shift, x, y);
			parent.RaiseOnMouseDownEvent(parent, e);
		}

		public virtual void MouseMove(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
		{
			OlkComboBoxEvents_MouseMoveEvent e = new OlkComboBoxEvents_MouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMouseMoveEvent(parent, e);
		}

		public virtual void MouseUp(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
		{
			OlkComboBoxEvents_MouseUpEvent e = new OlkComboBoxEvents_MouseUpEvent(button, shift, x, y);
			parent.RaiseOnMouseUpEvent(parent, e);
		}

		public virtual void Enter()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnEnterEvent(parent, e);
		}

		/// <summary>
		/// The write-back must come after RaiseOnExit. For example, if cancel arrives false and a
		/// receiver sets e.cancel to true, the caller sees true; if the copy happened earlier, the
		/// receiver's change would be lost.
		/// </summary>
		public virtual void Exit(ref bool cancel)
		{
			OlkComboBoxEvents_ExitEvent e = new OlkComboBoxEvents_ExitEvent(cancel);
			parent.RaiseOnExit(parent, e);
			cancel = e.cancel;
		}

		/// <summary>
		/// The key code makes a round trip through the carrier. If it arrives as 13 and a receiver
		/// sets e.keyCode to 9, the caller's keyCode becomes 9.
		/// </summary>
		public virtual void KeyDown(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
		{
			OlkComboBoxEvents_KeyDownEvent e = new OlkComboBoxEvents_KeyDownEvent(keyCode, shift);
			parent.RaiseOnKeyDownEvent(parent, e);
			keyCode = e.keyCode;
		}

		public virtual void KeyPress(ref int keyAscii)
		{
			OlkComboBoxEvents_KeyPressEvent e = new OlkComboBoxEvents_KeyPressEvent(keyAscii);
			parent.RaiseOnKeyPressEvent(parent, e);
			keyAscii = e.keyAscii;
		}

		public virtual void KeyUp(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
		{
			OlkComboBoxEvents_KeyUpEvent e = new OlkComboBoxEvents_KeyUpEvent(keyCode, shift);
			parent.RaiseOnKeyUpEvent(parent, e);
			keyCode = e.keyCode;
		}

		public virtual void Change()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnChange(parent, e);
		}

		public virtual void DropButtonClick()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnDropButtonClick(parent, e);
		}

		public virtual void AfterUpdate()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnAfterUpdate(parent, e);
		}

		/// <summary>
		/// This is the same cancel round trip as Exit: the incoming value seeds the carrier, and
		/// e.cancel is returned after RaiseOnBeforeUpdate.
		/// </summary>
		public virtual void BeforeUpdate(ref bool cancel)
		{
			OlkComboBoxEvents_BeforeUpdateEvent e = new OlkComboBoxEvents_BeforeUpdateEvent(cancel);
			parent.RaiseOnBeforeUpdate(parent, e);
			cancel = e.cancel;
		}


	}
}
