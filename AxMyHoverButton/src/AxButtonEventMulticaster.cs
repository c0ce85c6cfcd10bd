/*
 * Receives the button's events through the MyHoverButton.__Button methods and forwards each one to
 * the owning AxButton. Each method packs its arguments into a new event object and passes it, with
 * the parent as sender, to the parent's matching RaiseOn…Event method. For the key and mouse
 * events, it then copies the object's fields back into the ref parameters, so a value a handler
 * writes into the event object reaches the caller.
 */
namespace AxMyHoverButton
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ClassInterfaceType.None, COM sees only the interfaces this class implements, not a
    /// generated class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxButtonEventMulticaster : MyHoverButton.__Button
    {
        /// <summary>
        /// Set only by the constructor and dereferenced by every method, so a null parent makes
        /// each call throw.
        /// </summary>
        private AxButton parent;

        public AxButtonEventMulticaster(AxButton parent)
        {
            this.parent = parent;
        }

        public virtual void Click()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnClickEvent(this.parent, e);
        }

        public virtual void KeyDown(ref short keyCode, ref short shift)
        {
            __Button_KeyDownEvent e = new __Button_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, e);
            // The fields are read back only after raising, so if a handler sets keyCode to 0, the
            // caller's keyCode becomes 0.
            keyCode = e.keyCode;
            shift = e.shift;
        }

        public virtual void KeyPress(ref short keyAscii)
        {
            __Button_KeyPressEvent e = new __Button_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(this.parent, e);
            keyAscii = e.keyAscii;
        }

        public virtual void KeyUp(ref short keyCode, ref short shift)
        {
            __Button_KeyUpEvent e = new __Button_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        public virtual void MouseDown(ref short button, ref short shift, ref float x, ref float y)
        {
            __Button_MouseDownEvent e = new __Button_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(this.parent, e);
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }

        public virtual void MouseMove(ref short button, ref short shift, ref float x, ref float y)
        {
            __Button_MouseMoveEvent e = new __Button_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(this.parent, e);
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }

        public virtual void MouseUp(ref short button, ref short shift, ref float x, ref float y)
        {
            __Button_MouseUpEvent e = new __Button_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(this.parent, e);
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }
    }
}
