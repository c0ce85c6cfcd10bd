/*
 * Receives event calls from the hosted control and passes them on to the AxOlkCommandButton that
 * created it. Each callback wraps its arguments in an event-argument object and calls the parent's
 * matching Raise method, with the parent as the sender. For by-reference parameters, the value a
 * handler leaves in the object is written back, so the control sees the change.
 */
namespace AxMicrosoft.Office.Interop.Outlook {
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ClassInterfaceType.None, COM sees only the implemented event interface and no generated
    /// class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkCommandButtonEventMulticaster : Microsoft.Office.Interop.Outlook.OlkCommandButtonEvents {
        
        /// <summary>
        /// This is set once in the constructor, and every callback uses it both as the object to
        /// call and as the event sender.
        /// </summary>
        private AxOlkCommandButton parent;

        public AxOlkCommandButtonEventMulticaster(AxOlkCommandButton parent) {
            this.parent = parent;
        }
        
        public virtual void Click() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnClickEvent(parent, e);
        }
        
        public virtual void DoubleClick() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnDoubleClickEvent(parent, e);
        }
        
        /// <summary>
        /// The button, shift state and coordinates are passed on unchanged, and nothing is copied
        /// back because none of the parameters is passed by reference.
        /// </summary>
        public virtual void MouseDown(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkCommandButtonEvents_MouseDownEvent e = new OlkCommandButtonEvents_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        public virtual void MouseMove(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkCommandButtonEvents_MouseMoveEvent e = new OlkCommandButtonEvents_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        public virtual void MouseUp(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkCommandButtonEvents_MouseUpEvent e = new OlkCommandButtonEvents_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        public virtual void Enter() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnEnterEvent(parent, e);
        }
        
        /// <summary>
        /// Example: the control passes cancel as false, a handler sets e.cancel to true, and the
        /// line below writes true into the control's reference.
        /// </summary>
        public virtual void Exit(ref bool cancel) {
            OlkCommandButtonEvents_ExitEvent e = new OlkCommandButtonEvents_ExitEvent(cancel);
            this.parent.RaiseOnExit(parent, e);
            cancel = e.cancel;
        }
        
        /// <summary>
        /// Only keyCode is written back, so a handler can replace the key code; any change a
        /// handler makes to shift is lost.
        /// </summary>
        public virtual void KeyDown(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift) {
            OlkCommandButtonEvents_KeyDownEvent e = new OlkCommandButtonEvents_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// The keyAscii value left by the last handler is returned to the control through the
        /// reference.
        /// </summary>
        public virtual void KeyPress(ref int keyAscii) {
            OlkCommandButtonEvents_KeyPressEvent e = new OlkCommandButtonEvents_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }
        
        public virtual void KeyUp(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift) {
            OlkCommandButtonEvents_KeyUpEvent e = new OlkCommandButtonEvents_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        public virtual void AfterUpdate() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnAfterUpdate(parent, e);
        }
        
        public virtual void BeforeUpdate(ref bool cancel) {
            OlkCommandButtonEvents_BeforeUpdateEvent e = new OlkCommandButtonEvents_BeforeUpdateEvent(cancel);
            this.parent.RaiseOnBeforeUpdate(parent, e);
            cancel = e.cancel;
        }
    }
}
