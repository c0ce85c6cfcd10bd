/*
 * Hosts Outlook's contact photo ActiveX control in Windows Forms. It exposes the control's
 * Enabled, MouseIcon and MousePointer properties and relays eleven kinds of control callbacks as
 * managed events. AttachInterfaces stores the control's _OlkContactPhoto interface in ocx.
 * CreateSink then connects an AxOlkContactPhotoEventMulticaster to the control's
 * OlkContactPhotoEvents connection point and keeps the cookie for DetachSink. When the control
 * fires a callback, the multicaster wraps the arguments in a new object and calls the host's
 * internal Raise method, which runs the subscribed delegates. For Exit and the key callbacks, the
 * multicaster then copies the possibly edited value back to the control through a ref parameter.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
    using System.Runtime.InteropServices;
    
    [System.Windows.Forms.AxHost.ClsidAttribute("{0006f04f-0000-0000-c000-000000000046}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxOlkContactPhoto : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Null until AttachInterfaces succeeds. Enabled tests it before touching the control,
        /// while MouseIcon and MousePointer throw InvalidActiveXStateException as long as it is
        /// null.
        /// </summary>
        private Microsoft.Office.Interop.Outlook._OlkContactPhoto ocx;
        /// <summary>
        /// Replaced on each CreateSink call. It holds a reference back to this host so that the
        /// control's callbacks reach the Raise methods below.
        /// </summary>
        private AxOlkContactPhotoEventMulticaster eventMulticaster;
        /// <summary>
        /// Null when the connection was never made or failed. DetachSink depends on its catch in
        /// that case.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// Must stay equal to the ClsidAttribute CLSID on this class.
        /// </summary>
        public AxOlkContactPhoto() : 
                base("0006f04f-0000-0000-c000-000000000046")
        {
        }
        /// <summary>
        /// -514 is the standard OLE dispatch id for Enabled. Overriding the inherited property
        /// keeps the Windows Forms and control states together.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-514)]
        [System.ComponentModel.Browsable(true)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public override bool Enabled
        {
            get
            {
                // The control's own value is read only once the interface is attached and the host
                // reports its properties valid. Before that, such as while the handle is still
                // being created, the getter falls back to the Windows Forms value instead of
                // calling into the control.
                if (((this.ocx != null) 
                            && this.PropsValid()))
                {
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
            set
            {
                // Base is set first so the Windows Forms state stays right even when the control
                // is not yet attached. The control's copy is updated only if it exists, and a
                // later attach does not replay this value.
                base.Enabled = value;
                if ((this.ocx != null))
                {
                    this.ocx.Enabled = value;
                }
            }
        }
        /// <summary>
        /// Uses the standard OLE MouseIcon dispatch id, -522. There is no fallback as there is for
        /// Enabled: a get or set before ocx is set throws InvalidActiveXStateException, naming the
        /// property and whether a get or a set was attempted.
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
                // The control returns a COM picture, and GetPictureFromIPicture converts it to a
                // System.Drawing.Image for managed callers.
                return System.Windows.Forms.AxHost.GetPictureFromIPicture(this.ocx.MouseIcon);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The control's property is typed stdole.StdPicture, so the managed Image is first
                // turned into a COM picture object and then cast to that type.
                this.ocx.MouseIcon = ((stdole.StdPicture)(System.Windows.Forms.AxHost.GetIPictureFromPicture(value)));
            }
        }
        /// <summary>
        /// Uses the standard OLE MousePointer dispatch id, -521. The OlMousePointer value passes
        /// through unchanged in both directions, and the same throw-when-unattached rule as
        /// MouseIcon applies.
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
        /// Holds the combined invocation list for ClickEvent. A null value means there are no
        /// subscribers, and that is what RaiseOnClickEvent tests.
        /// </summary>
        private System.EventHandler ClickEventDelegate;
        /// <summary>
        /// The accessors are marked Synchronized, so they lock on this instance. Concurrent
        /// subscribe and unsubscribe calls therefore cannot overwrite each other's result. Every
        /// event below follows the same pattern.
        /// </summary>
        public event System.EventHandler ClickEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine appends value to the list. Combining with a null field yields
                // just value, so the first subscriber needs no special case, and adding a null
                // handler leaves the list unchanged.
                this.ClickEventDelegate = ((System.EventHandler)(System.Delegate.Combine(this.ClickEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove drops the last occurrence of value. When that empties the list,
                // the field returns to null. Removing a handler that was never added leaves the
                // list as it was.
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
        /// Handler list for MouseDownEvent. The MouseMove and MouseUp fields below follow the same
        /// rules, each with its own argument type.
        /// </summary>
        private OlkContactPhotoEvents_MouseDownEventHandler MouseDownEventDelegate;
        public event OlkContactPhotoEvents_MouseDownEventHandler MouseDownEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.MouseDownEventDelegate = ((OlkContactPhotoEvents_MouseDownEventHandler)(System.Delegate.Combine(this.MouseDownEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseDownEventDelegate = ((OlkContactPhotoEvents_MouseDownEventHandler)(System.Delegate.Remove(this.MouseDownEventDelegate, value)));
            }
        }
        private OlkContactPhotoEvents_MouseMoveEventHandler MouseMoveEventDelegate;
        public event OlkContactPhotoEvents_MouseMoveEventHandler MouseMoveEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.MouseMoveEventDelegate = ((OlkContactPhotoEvents_MouseMoveEventHandler)(System.Delegate.Combine(this.MouseMoveEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseMoveEventDelegate = ((OlkContactPhotoEvents_MouseMoveEventHandler)(System.Delegate.Remove(this.MouseMoveEventDelegate, value)));
            }
        }
        private OlkContactPhotoEvents_MouseUpEventHandler MouseUpEventDelegate;
        public event OlkContactPhotoEvents_MouseUpEventHandler MouseUpEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.MouseUpEventDelegate = ((OlkContactPhotoEvents_MouseUpEventHandler)(System.Delegate.Combine(this.MouseUpEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseUpEventDelegate = ((OlkContactPhotoEvents_MouseUpEventHandler)(System.Delegate.Remove(this.MouseUpEventDelegate, value)));
            }
        }
        private System.EventHandler EnterEventDelegate;
        public event System.EventHandler EnterEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.EnterEventDelegate = ((System.EventHandler)(System.Delegate.Combine(this.EnterEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.EnterEventDelegate = ((System.EventHandler)(System.Delegate.Remove(this.EnterEventDelegate, value)));
            }
        }
        /// <summary>
        /// All Exit handlers receive one shared OlkContactPhotoEvents_ExitEvent. A cancel set by an
        /// earlier handler is visible to a later one, and the later one can overwrite it; the value
        /// left after the last handler is the one the sink returns.
        /// </summary>
        private OlkContactPhotoEvents_ExitEventHandler ExitDelegate;
        public event OlkContactPhotoEvents_ExitEventHandler Exit
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.ExitDelegate = ((OlkContactPhotoEvents_ExitEventHandler)(System.Delegate.Combine(this.ExitDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.ExitDelegate = ((OlkContactPhotoEvents_ExitEventHandler)(System.Delegate.Remove(this.ExitDelegate, value)));
            }
        }
        /// <summary>
        /// KeyDownEvent handlers also share one argument object, so the last handler to write
        /// keyCode decides the value.
        /// </summary>
        private OlkContactPhotoEvents_KeyDownEventHandler KeyDownEventDelegate;
        public event OlkContactPhotoEvents_KeyDownEventHandler KeyDownEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.KeyDownEventDelegate = ((OlkContactPhotoEvents_KeyDownEventHandler)(System.Delegate.Combine(this.KeyDownEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.KeyDownEventDelegate = ((OlkContactPhotoEvents_KeyDownEventHandler)(System.Delegate.Remove(this.KeyDownEventDelegate, value)));
            }
        }
        /// <summary>
        /// The keyAscii left in the shared argument after the last handler is the value the sink
        /// hands back to the control.
        /// </summary>
        private OlkContactPhotoEvents_KeyPressEventHandler KeyPressEventDelegate;
        public event OlkContactPhotoEvents_KeyPressEventHandler KeyPressEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.KeyPressEventDelegate = ((OlkContactPhotoEvents_KeyPressEventHandler)(System.Delegate.Combine(this.KeyPressEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.KeyPressEventDelegate = ((OlkContactPhotoEvents_KeyPressEventHandler)(System.Delegate.Remove(this.KeyPressEventDelegate, value)));
            }
        }
        /// <summary>
        /// Follows the same shared-argument rule as KeyDownEvent. The final keyCode is returned to
        /// the control.
        /// </summary>
        private OlkContactPhotoEvents_KeyUpEventHandler KeyUpEventDelegate;
        public event OlkContactPhotoEvents_KeyUpEventHandler KeyUpEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.KeyUpEventDelegate = ((OlkContactPhotoEvents_KeyUpEventHandler)(System.Delegate.Combine(this.KeyUpEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.KeyUpEventDelegate = ((OlkContactPhotoEvents_KeyUpEventHandler)(System.Delegate.Remove(this.KeyUpEventDelegate, value)));
            }
        }
        /// <summary>
        /// Change carries no data. The sink builds a new, empty EventArgs for each callback.
        /// </summary>
        private System.EventHandler ChangeDelegate;
        public event System.EventHandler Change
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.ChangeDelegate = ((System.EventHandler)(System.Delegate.Combine(this.ChangeDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.ChangeDelegate = ((System.EventHandler)(System.Delegate.Remove(this.ChangeDelegate, value)));
            }
        }
        /// <summary>
        /// Must run after AttachInterfaces, because the connection is made on ocx. Each call
        /// creates a new multicaster and assigns it to eventMulticaster, replacing the previous
        /// one.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxOlkContactPhotoEventMulticaster(this);
                // Same silent-failure rules as the info bar sink. A failed connection leaves
                // events unraised and cookie null, and DetachSink's catch absorbs the resulting
                // error.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkContactPhotoEvents));
            }
            catch (System.Exception)
            {
            }
        }
        /// <summary>
        /// Paired with CreateSink; once the disconnect succeeds, the multicaster no longer receives
        /// callbacks. Neither field is cleared here.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // Throws when cookie was never set. The catch keeps disposal from failing.
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }
        /// <summary>
        /// GetOcx returns the created control. Both the properties and CreateSink depend on the
        /// cast to _OlkContactPhoto succeeding.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // A failed cast leaves ocx null. Enabled then falls back to base, while the mouse
                // properties throw.
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkContactPhoto)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
        /// <summary>
        /// Each Raise method runs its handlers in the order they were added, synchronously within
        /// the multicaster's callback. With no subscribers it returns without doing anything.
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
        /// The mouse arguments go straight to the handlers, and nothing is read back from them
        /// afterward.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, OlkContactPhotoEvents_MouseDownEvent e)
        {
            if ((this.MouseDownEventDelegate != null))
            {
                this.MouseDownEventDelegate(sender, e);
            }
        }
        internal void RaiseOnMouseMoveEvent(object sender, OlkContactPhotoEvents_MouseMoveEvent e)
        {
            if ((this.MouseMoveEventDelegate != null))
            {
                this.MouseMoveEventDelegate(sender, e);
            }
        }
        internal void RaiseOnMouseUpEvent(object sender, OlkContactPhotoEvents_MouseUpEvent e)
        {
            if ((this.MouseUpEventDelegate != null))
            {
                this.MouseUpEventDelegate(sender, e);
            }
        }
        internal void RaiseOnEnterEvent(object sender, System.EventArgs e)
        {
            if ((this.EnterEventDelegate != null))
            {
                this.EnterEventDelegate(sender, e);
            }
        }
        /// <summary>
        /// The handlers' changes to e.cancel are visible to the caller afterward, because the same
        /// object is passed through.
        /// </summary>
        internal void RaiseOnExit(object sender, OlkContactPhotoEvents_ExitEvent e)
        {
            if ((this.ExitDelegate != null))
            {
                this.ExitDelegate(sender, e);
            }
        }
        /// <summary>
        /// Handlers may change e.keyCode, and the caller reads it back.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, OlkContactPhotoEvents_KeyDownEvent e)
        {
            if ((this.KeyDownEventDelegate != null))
            {
                this.KeyDownEventDelegate(sender, e);
            }
        }
        /// <summary>
        /// Handlers may replace e.keyAscii. The sink copies the final value into the control's ref
        /// parameter.
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, OlkContactPhotoEvents_KeyPressEvent e)
        {
            if ((this.KeyPressEventDelegate != null))
            {
                this.KeyPressEventDelegate(sender, e);
            }
        }
        internal void RaiseOnKeyUpEvent(object sender, OlkContactPhotoEvents_KeyUpEvent e)
        {
            if ((this.KeyUpEventDelegate != null))
            {
                this.KeyUpEventDelegate(sender, e);
            }
        }
        internal void RaiseOnChange(object sender, System.EventArgs e)
        {
            if ((this.ChangeDelegate != null))
            {
                this.ChangeDelegate(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Input-only mouse data. Changes made by handlers are not returned to the control.
    /// </summary>
    public class OlkContactPhotoEvents_MouseDownEvent
    {
        /// <summary>
        /// Button and shift state arrive as Outlook enumerations. x and y hold the pointer position
        /// exactly as the control reports it, stored as float.
        /// </summary>
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkContactPhotoEvents_MouseDownEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Has the same shape as the MouseDown arguments. A new instance is built for each MouseMove
    /// callback, so no instance is reused between events.
    /// </summary>
    public class OlkContactPhotoEvents_MouseMoveEvent
    {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkContactPhotoEvents_MouseMoveEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Has the same four fields as the other mouse argument classes, filled from the MouseUp
    /// callback.
    /// </summary>
    public class OlkContactPhotoEvents_MouseUpEvent
    {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkContactPhotoEvents_MouseUpEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// cancel is copied back to the control by the sink after the handlers run.
    /// </summary>
    public class OlkContactPhotoEvents_ExitEvent
    {
        public bool cancel;
        /// <summary>
        /// The constructor takes the control's incoming cancel value, so handlers can see what the
        /// control proposed.
        /// </summary>
        public OlkContactPhotoEvents_ExitEvent(bool cancel)
        {
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// keyCode flows back to the control, and shift is input only.
    /// </summary>
    public class OlkContactPhotoEvents_KeyDownEvent
    {
        public int keyCode;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public OlkContactPhotoEvents_KeyDownEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// keyAscii flows back to the control after the handlers run.
    /// </summary>
    public class OlkContactPhotoEvents_KeyPressEvent
    {
        public int keyAscii;
        public OlkContactPhotoEvents_KeyPressEvent(int keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
    
    /// <summary>
    /// After the KeyUp handlers run, keyCode is copied back to the control; shift is only read.
    /// </summary>
    public class OlkContactPhotoEvents_KeyUpEvent
    {
        public int keyCode;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public OlkContactPhotoEvents_KeyUpEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// Implements OlkContactPhotoEvents so it can be registered at the control's connection point.
    /// ClassInterfaceType.None means COM sees only that interface and no generated class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkContactPhotoEventMulticaster : Microsoft.Office.Interop.Outlook.OlkContactPhotoEvents {
        /// <summary>
        /// Set once by the constructor. Every callback forwards to this host and passes it as the
        /// sender.
        /// </summary>
        private AxOlkContactPhoto parent;
        public AxOlkContactPhotoEventMulticaster(AxOlkContactPhoto parent) {
                this.parent = parent;
        }

        /// <summary>
        /// The control raises these callbacks through the connection point; each one wraps its
        /// arguments and forwards them to the matching raise method on the parent host.
        /// </summary>
        public virtual void Click() {
            System.EventArgs e = new System.EventArgs();
            // The parent host, not this multicaster, is passed as sender, so application handlers
            // see the control they placed on the form.
            parent.RaiseOnClickEvent(parent, e);

        }

        public virtual void DoubleClick() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnDoubleClickEvent(parent, e);

        }

        /// <summary>
        /// Mouse callbacks copy their four by-value parameters into a new argument object, so
        /// nothing a handler changes reaches the control.
        /// </summary>
        public virtual void MouseDown(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkContactPhotoEvents_MouseDownEvent e = new OlkContactPhotoEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);

        }

        public virtual void MouseMove(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkContactPhotoEvents_MouseMoveEvent e = new OlkContactPhotoEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);

        }

        public virtual void MouseUp(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkContactPhotoEvents_MouseUpEvent e = new OlkContactPhotoEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);

        }

        /// <summary>
        /// Enter takes no parameters, so it has nothing to return to the control.
        /// </summary>
        public virtual void Enter() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnEnterEvent(parent, e);

        }

        /// <summary>
        /// The handler may change e.cancel; copying it back into the ref parameter is what hands
        /// the handler's decision to the control, so dropping this line would ignore any cancel set
        /// by application code.
        /// </summary>
        public virtual void Exit(ref bool cancel) {
            // The incoming value seeds the argument. If cancel arrives false and a handler sets
            // e.cancel to true, the control gets true back. With no handlers, the value returns
            // unchanged.
            OlkContactPhotoEvents_ExitEvent e =  new OlkContactPhotoEvents_ExitEvent(cancel);
            parent.RaiseOnExit(parent, e);
            cancel = e.cancel;

        }

        /// <summary>
        /// KeyDown, KeyPress and KeyUp copy the key value back after the handlers run, so a handler
        /// can replace or clear the key before the control acts on it; the shift state is passed by
        /// value and any change to it is not returned.
        /// </summary>
        public virtual void KeyDown(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift) {
            // Example: if keyCode arrives as 65 and a handler sets e.keyCode to 0, the control
            // sees 0 after this returns. With no handlers, 65 comes back unchanged.
            OlkContactPhotoEvents_KeyDownEvent e = new OlkContactPhotoEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;

        }

        /// <summary>
        /// Only keyAscii travels in and back out; KeyPress has no shift argument.
        /// </summary>
        public virtual void KeyPress(ref int keyAscii) {
            OlkContactPhotoEvents_KeyPressEvent e = new OlkContactPhotoEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;

        }

        /// <summary>
        /// Repeats the KeyDown round trip, so a KeyUp handler can also change the code the control
        /// receives.
        /// </summary>
        public virtual void KeyUp(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift) {
            OlkContactPhotoEvents_KeyUpEvent e = new OlkContactPhotoEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;

        }

        /// <summary>
        /// Forwards a new, empty EventArgs, and nothing is passed back to the control.
        /// </summary>
        public virtual void Change() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnChange(parent, e);

        }

    }
}
