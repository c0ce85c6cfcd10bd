/*
 * Defines the argument classes for the list box's events and AxOlkListBoxEventMulticaster, the
 * sink that AxOlkListBox.CreateSink connects to the control's OlkListBoxEvents connection point.
 * Each sink method wraps its COM parameters in an argument object, or a new EventArgs, and calls
 * the matching Raise method on the AxOlkListBox it was built for. For parameters passed by ref, it
 * then copies the possibly changed field back, so the control sees what the handlers set. The
 * argument fields are public and writable, which is what lets handlers change those ref values.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Data of a MouseDown: the button, the modifier state and the pointer position. System.Single
    /// is the same type as float. Nothing is copied back to the control.
    /// </summary>
    public class OlkListBoxEvents_MouseDownEvent
    {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public System.Single x;
        public System.Single y;
        public OlkListBoxEvents_MouseDownEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, System.Single x, System.Single y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Same fields as the MouseDown class, filled for MouseMove.
    /// </summary>
    public class OlkListBoxEvents_MouseMoveEvent
    {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkListBoxEvents_MouseMoveEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Same fields again, filled for MouseUp.
    /// </summary>
    public class OlkListBoxEvents_MouseUpEvent
    {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkListBoxEvents_MouseUpEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// cancel starts as the value the control passed in, and the multicaster returns it after the
    /// handlers run.
    /// </summary>
    public class OlkListBoxEvents_ExitEvent
    {
        public bool cancel;
        public OlkListBoxEvents_ExitEvent(bool cancel)
        {
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// keyCode is returned to the control, but shift is not, so changing e.shift has no effect on
    /// the control.
    /// </summary>
    public class OlkListBoxEvents_KeyDownEvent
    {
        public int keyCode;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public OlkListBoxEvents_KeyDownEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// keyAscii is returned to the control. For example, if the control passes 97 and a handler
    /// sets e.keyAscii to 0, KeyPress hands 0 back through its ref parameter.
    /// </summary>
    public class OlkListBoxEvents_KeyPressEvent
    {
        public int keyAscii;
        public OlkListBoxEvents_KeyPressEvent(int keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
    
    public class OlkListBoxEvents_KeyUpEvent
    {
        public int keyCode;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public OlkListBoxEvents_KeyUpEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// Same round trip as the Exit argument: the control's cancel value goes in, and whatever the
    /// handlers leave comes back.
    /// </summary>
    public class OlkListBoxEvents_BeforeUpdateEvent
    {
        public bool cancel;
        public OlkListBoxEvents_BeforeUpdateEvent(bool cancel)
        {
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Exposes only the OlkListBoxEvents interface to COM, because ClassInterfaceType.None
    /// suppresses a generated class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkListBoxEventMulticaster : Microsoft.Office.Interop.Outlook.OlkListBoxEvents
    {
        private AxOlkListBox parent;
        public AxOlkListBoxEventMulticaster(AxOlkListBox parent)
        {
            this.parent = parent;
        }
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
            OlkListBoxEvents_MouseDownEvent e = new OlkListBoxEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }
        public virtual void MouseMove(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            OlkListBoxEvents_MouseMoveEvent e = new OlkListBoxEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }
        public virtual void MouseUp(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            OlkListBoxEvents_MouseUpEvent e = new OlkListBoxEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }
        public virtual void Enter()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnEnterEvent(parent, e);
        }
        /// <summary>
        /// The control calls this with, say, cancel false. If a handler sets e.cancel to true, the
        /// assignment after RaiseOnExit makes cancel true when the call returns to the control.
        /// With no handlers, e.cancel keeps the value passed in, so cancel comes back unchanged.
        /// </summary>
        public virtual void Exit(ref bool cancel)
        {
            OlkListBoxEvents_ExitEvent e = new OlkListBoxEvents_ExitEvent(cancel);
            parent.RaiseOnExit(parent, e);
            cancel = e.cancel;
        }
        /// <summary>
        /// Only keyCode is copied back; shift arrives by value and is not returned.
        /// </summary>
        public virtual void KeyDown(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
        {
            OlkListBoxEvents_KeyDownEvent e = new OlkListBoxEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
        }
        public virtual void KeyPress(ref int keyAscii)
        {
            OlkListBoxEvents_KeyPressEvent e = new OlkListBoxEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }
        public virtual void KeyUp(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
        {
            OlkListBoxEvents_KeyUpEvent e = new OlkListBoxEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }
        /// <summary>
        /// Change carries no data, so an empty EventArgs is created for each call.
        /// </summary>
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
        /// <summary>
        /// Same round trip as Exit: the control's cancel goes in, and the handlers' final e.cancel
        /// is written back before the call returns.
        /// </summary>
        public virtual void BeforeUpdate(ref bool cancel)
        {
            OlkListBoxEvents_BeforeUpdateEvent e = new OlkListBoxEvents_BeforeUpdateEvent(cancel);
            parent.RaiseOnBeforeUpdate(parent, e);
            cancel = e.cancel;
        }
    }
}
