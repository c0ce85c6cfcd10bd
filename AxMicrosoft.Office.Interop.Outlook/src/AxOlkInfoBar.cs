/*
 * Hosts an ActiveX info-bar control in Windows Forms through AxHost, exposing two mouse-cursor
 * properties and turning the control's five COM events into .NET events. AxHost drives the
 * lifecycle. AttachInterfaces stores the created control in the ocx field. CreateSink connects an
 * AxOlkInfoBarEventMulticaster to the control's OlkInfoBarEvents connection point, and DetachSink
 * disconnects it. When the control fires an event, the multicaster builds an argument object and
 * calls the matching internal Raise method, which invokes the handlers added through the public
 * events. The three argument classes carry the mouse button, shift state and pointer coordinates
 * of each mouse event.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// This attribute names the same class as the CLSID string passed to the base constructor,
    /// which AxHost uses to create the ActiveX instance.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{0006f054-0000-0000-c000-000000000046}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxOlkInfoBar : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Typed view of the hosted control, assigned only in AttachInterfaces. It stays null
        /// before attachment or if that cast throws, and every property accessor below checks it
        /// before touching the control.
        /// </summary>
        private Microsoft.Office.Interop.Outlook._OlkInfoBar ocx;
        /// <summary>
        /// Sink object passed to the connection point in CreateSink; it is held here for as long as
        /// this control lives.
        /// </summary>
        private AxOlkInfoBarEventMulticaster eventMulticaster;
        /// <summary>
        /// Connection handle created in CreateSink and released in DetachSink; it remains null if
        /// CreateSink never succeeds.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// The CLSID is given without braces, the form the base constructor takes.
        /// </summary>
        public AxOlkInfoBar() : 
                base("0006f054-0000-0000-c000-000000000046")
        {
        }
        /// <summary>
        /// Converts between the control's OLE picture and a System.Drawing.Image using AxHost's
        /// static helpers; the setter casts the converted IPicture to stdole.StdPicture. Both
        /// accessors throw InvalidActiveXStateException while ocx is null, naming the property and
        /// whether a get or a set was attempted. Hidden serialization keeps the value out of
        /// designer-generated code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-522)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image MouseIcon
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetPictureFromIPicture(this.ocx.MouseIcon);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MouseIcon = ((stdole.StdPicture)(System.Windows.Forms.AxHost.GetIPictureFromPicture(value)));
            }
        }
        /// <summary>
        /// Passes the OlMousePointer value straight through to the control, with the same rule as
        /// MouseIcon of throwing while ocx is null.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-521)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlMousePointer MousePointer
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MousePointer;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MousePointer = value;
            }
        }
        /// <summary>
        /// Backing delegate for ClickEvent; it is null while nobody is subscribed. The add and
        /// remove accessors of this and the other four events are marked Synchronized, so each runs
        /// under a lock on this instance and concurrent subscriptions cannot overwrite one another.
        /// </summary>
        private System.EventHandler ClickEventDelegate;
        public event System.EventHandler ClickEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine treats a null field as an empty list, so the first subscription
                // just stores value.
                this.ClickEventDelegate = ((System.EventHandler)(System.Delegate.Combine(this.ClickEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove returns null after the last handler is removed, which restores
                // the null state that RaiseOnClickEvent tests for. Removing a handler that was
                // never added leaves the list as it was.
                this.ClickEventDelegate = ((System.EventHandler)(System.Delegate.Remove(this.ClickEventDelegate, value)));
            }
        }
        private System.EventHandler DoubleClickEventDelegate;
        public event System.EventHandler DoubleClickEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.DoubleClickEventDelegate = ((System.EventHandler)(System.Delegate.Combine(this.DoubleClickEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.DoubleClickEventDelegate = ((System.EventHandler)(System.Delegate.Remove(this.DoubleClickEventDelegate, value)));
            }
        }
        /// <summary>
        /// The three mouse events use their own delegate types, whose argument is the matching
        /// event class defined further down.
        /// </summary>
        private OlkInfoBarEvents_MouseDownEventHandler MouseDownEventDelegate;
        public event OlkInfoBarEvents_MouseDownEventHandler MouseDownEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.MouseDownEventDelegate = ((OlkInfoBarEvents_MouseDownEventHandler)(System.Delegate.Combine(this.MouseDownEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseDownEventDelegate = ((OlkInfoBarEvents_MouseDownEventHandler)(System.Delegate.Remove(this.MouseDownEventDelegate, value)));
            }
        }
        private OlkInfoBarEvents_MouseMoveEventHandler MouseMoveEventDelegate;
        public event OlkInfoBarEvents_MouseMoveEventHandler MouseMoveEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.MouseMoveEventDelegate = ((OlkInfoBarEvents_MouseMoveEventHandler)(System.Delegate.Combine(this.MouseMoveEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseMoveEventDelegate = ((OlkInfoBarEvents_MouseMoveEventHandler)(System.Delegate.Remove(this.MouseMoveEventDelegate, value)));
            }
        }
        private OlkInfoBarEvents_MouseUpEventHandler MouseUpEventDelegate;
        public event OlkInfoBarEvents_MouseUpEventHandler MouseUpEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.MouseUpEventDelegate = ((OlkInfoBarEvents_MouseUpEventHandler)(System.Delegate.Combine(this.MouseUpEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseUpEventDelegate = ((OlkInfoBarEvents_MouseUpEventHandler)(System.Delegate.Remove(this.MouseUpEventDelegate, value)));
            }
        }
        /// <summary>
        /// Creates the multicaster around this control and subscribes it to the OlkInfoBarEvents
        /// connection point of ocx, so this relies on AttachInterfaces having set ocx. Any
        /// exception is swallowed, for example when ocx is null or the control refuses the
        /// connection. In that case cookie stays null and no COM event ever reaches the handlers.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxOlkInfoBarEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkInfoBarEvents));
            }
            catch (System.Exception)
            {
            }
        }
        /// <summary>
        /// Stops the control from calling the multicaster. Exceptions are swallowed, including the
        /// one thrown when cookie is still null because CreateSink did not complete, so teardown
        /// carries on either way.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }
        /// <summary>
        /// Casts the object returned by GetOcx to _OlkInfoBar. If that throws, the error is
        /// swallowed and ocx stays null, so MouseIcon and MousePointer then throw
        /// InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkInfoBar)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
        /// <summary>
        /// Called by the multicaster. The sender it receives is this wrapper, not the COM object.
        /// With no handlers the delegate is null and the call does nothing.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e)
        {
            if ((this.ClickEventDelegate != null))
            {
                this.ClickEventDelegate(sender, e);
            }
        }
        internal void RaiseOnDoubleClickEvent(object sender, System.EventArgs e)
        {
            if ((this.DoubleClickEventDelegate != null))
            {
                this.DoubleClickEventDelegate(sender, e);
            }
        }
        /// <summary>
        /// The argument object is passed to the handlers unchanged; nothing is read back from it
        /// afterwards.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, OlkInfoBarEvents_MouseDownEvent e)
        {
            if ((this.MouseDownEventDelegate != null))
            {
                this.MouseDownEventDelegate(sender, e);
            }
        }
        internal void RaiseOnMouseMoveEvent(object sender, OlkInfoBarEvents_MouseMoveEvent e)
        {
            if ((this.MouseMoveEventDelegate != null))
            {
                this.MouseMoveEventDelegate(sender, e);
            }
        }
        internal void RaiseOnMouseUpEvent(object sender, OlkInfoBarEvents_MouseUpEvent e)
        {
            if ((this.MouseUpEventDelegate != null))
            {
                this.MouseUpEventDelegate(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Data of a MouseDown from the control: which button was pressed, the modifier state, and the
    /// pointer position as floats. The fields are public, but since the COM parameters are passed
    /// by value, handler changes go nowhere.
    /// </summary>
    public class OlkInfoBarEvents_MouseDownEvent
    {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkInfoBarEvents_MouseDownEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Same shape as OlkInfoBarEvents_MouseDownEvent, filled for MouseMove calls.
    /// </summary>
    public class OlkInfoBarEvents_MouseMoveEvent
    {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkInfoBarEvents_MouseMoveEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Same shape again, filled for MouseUp calls.
    /// </summary>
    public class OlkInfoBarEvents_MouseUpEvent
    {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkInfoBarEvents_MouseUpEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Implements the control's OlkInfoBarEvents source interface so the connection point can call
    /// into .NET. With ClassInterfaceType.None, COM sees only that implemented interface and no
    /// generated class interface. Each method forwards to the matching Raise method on parent, with
    /// parent as the sender.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkInfoBarEventMulticaster : Microsoft.Office.Interop.Outlook.OlkInfoBarEvents
    {
        /// <summary>
        /// The wrapper this sink forwards to; set once in the constructor.
        /// </summary>
        private AxOlkInfoBar parent;
        public AxOlkInfoBarEventMulticaster(AxOlkInfoBar parent)
        {
            this.parent = parent;
        }
        /// <summary>
        /// Click carries no data, so a fresh empty EventArgs is passed on each call.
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
        /// Packs the four by-value COM parameters into a new argument object for the handlers.
        /// </summary>
        public virtual void MouseDown(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            OlkInfoBarEvents_MouseDownEvent e = new OlkInfoBarEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }
        public virtual void MouseMove(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            OlkInfoBarEvents_MouseMoveEvent e = new OlkInfoBarEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }
        public virtual void MouseUp(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            OlkInfoBarEvents_MouseUpEvent e = new OlkInfoBarEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }
    }
}
