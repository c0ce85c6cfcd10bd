namespace AxMicrosoft.Office.Interop.Outlook
{
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Mouse data is not copied back to the control, so changes a handler makes to these fields
    /// have no effect.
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
    /// cancel is the only field read back after the handlers run. Setting it true asks the control
    /// to cancel leaving.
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
    /// keyCode is read back after the handlers, and shift is input only.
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
    /// keyAscii is read back after the handlers, so a handler can change the character.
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
    /// cancel is read back after the handlers, and true vetoes the pending update.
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
    /// ClassInterface None keeps COM from generating a class interface. The control sees this sink
    /// only through the events interface it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkListBoxEventMulticaster : Microsoft.Office.Interop.Outlook.OlkListBoxEvents
    {
        private AxOlkListBox parent;
        /// <summary>
        /// The parent is required. Every event method calls it without a null check.
        /// </summary>
        public AxOlkListBoxEventMulticaster(AxOlkListBox parent)
        {
            this.parent = parent;
        }
        public virtual void Click()
        {
            System.EventArgs e = new System.EventArgs();
            // The sender passed on is the hosting control, not this sink, so handlers can cast
            // sender to the AxHost subclass.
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
        public virtual void Exit(ref bool cancel)
        {
            // The ref value is copied into a plain object because managed handlers cannot take a
            // ref parameter through a standard event signature.
            OlkListBoxEvents_ExitEvent e = new OlkListBoxEvents_ExitEvent(cancel);
            // Handlers share this one event object and run in the order they were added, so the
            // cancel value a later handler leaves here is the one that wins.
            parent.RaiseOnExit(parent, e);
            // The copy back to the ref parameter is what returns the handlers' cancel decision to
            // the control. Without it, setting e.cancel in a handler would have no effect.
            cancel = e.cancel;
        }
        public virtual void KeyDown(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
        {
            OlkListBoxEvents_KeyDownEvent e = new OlkListBoxEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            // Writes the handler's key code back through the ref parameter, so a handler can
            // replace or suppress the key. Dropping this line makes any change to e.keyCode
            // silent.
            keyCode = e.keyCode;
        }
        public virtual void KeyPress(ref int keyAscii)
        {
            OlkListBoxEvents_KeyPressEvent e = new OlkListBoxEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            // Same copy-back as KeyDown. A handler that changes e.keyAscii alters the character
            // the control receives.
            keyAscii = e.keyAscii;
        }
        public virtual void KeyUp(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
        {
            OlkListBoxEvents_KeyUpEvent e = new OlkListBoxEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            // Copies the possibly changed key code back to the control, as in KeyDown.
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
            // The incoming cancel flag seeds the event object, so handlers see any cancel already
            // requested and may keep or clear it.
            OlkListBoxEvents_BeforeUpdateEvent e = new OlkListBoxEvents_BeforeUpdateEvent(cancel);
            parent.RaiseOnBeforeUpdate(parent, e);
            // Returns the handlers' final cancel value to the control. Without it, BeforeUpdate
            // could never be vetoed from managed code.
            cancel = e.cancel;
        }
    }
    
    [System.Windows.Forms.AxHost.ClsidAttribute("{0006f054-0000-0000-c000-000000000046}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxOlkInfoBar : System.Windows.Forms.AxHost
    {
        private Microsoft.Office.Interop.Outlook._OlkInfoBar ocx;
        private AxOlkInfoBarEventMulticaster eventMulticaster;
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// The CLSID string must match the ClsidAttribute above, since AxHost creates the control
        /// from this value.
        /// </summary>
        public AxOlkInfoBar() : 
                base("0006f054-0000-0000-c000-000000000046")
        {
        }
        /// <summary>
        /// -522 is the standard OLE dispatch id for MouseIcon, so property pages and the control
        /// map this property by that id.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-522)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image MouseIcon
        {
            get
            {
                if ((object)this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The control returns an OLE picture, which is converted to a System.Drawing.Image
                // for Windows Forms callers.
                return System.Windows.Forms.AxHost.GetPictureFromIPicture(this.ocx.MouseIcon);
            }
            set
            {
                if ((object)this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The Image is converted to an OLE picture and cast to StdPicture because the
                // control's property is typed that way.
                this.ocx.MouseIcon = ((stdole.StdPicture)(System.Windows.Forms.AxHost.GetIPictureFromPicture(value)));
            }
        }
        /// <summary>
        /// -521 is the standard OLE dispatch id for MousePointer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-521)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlMousePointer MousePointer
        {
            get
            {
                if ((object)this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MousePointer;
            }
            set
            {
                if ((object)this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MousePointer = value;
            }
        }
        private System.EventHandler ClickEventDelegate;
        public event System.EventHandler ClickEvent
        {
            // Synchronized locks on this instance, so concurrent add and remove cannot lose a
            // handler. Combine builds a new delegate rather than changing the old one.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                // Combine with a null field yields just value, and adding null leaves the list
                // unchanged. Adding the same handler twice makes it run twice.
                this.ClickEventDelegate = ((System.EventHandler)(System.Delegate.Combine(this.ClickEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                // Remove drops the last matching entry only. Removing a handler that was never
                // added leaves the field unchanged.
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
        /// Called by AxHost once the control exists. It must run after AttachInterfaces so that ocx
        /// is set.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxOlkInfoBarEventMulticaster(this);
                // If this throws, the exception is swallowed. No events reach the handlers and
                // nothing is reported, and cookie stays null.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkInfoBarEvents));
            }
            catch (System.Exception e)
            {
            }
        }
        protected override void DetachSink()
        {
            try
            {
                // When CreateSink failed, cookie is null and this call throws. The empty catch
                // absorbs it, so teardown always carries on.
                this.cookie.Disconnect();
            }
            catch (System.Exception e)
            {
            }
        }
        protected override void AttachInterfaces()
        {
            try
            {
                // If the cast or GetOcx fails, ocx stays null. Every MouseIcon and MousePointer
                // access then throws InvalidActiveXStateException, and CreateSink passes a null
                // source.
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkInfoBar)(this.GetOcx()));
            }
            catch (System.Exception e)
            {
            }
        }
        internal void RaiseOnClickEvent(object sender, System.EventArgs e)
        {
            // With no subscribers the field is null and the event is dropped. The control gets no
            // indication either way.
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
    /// Input-only mouse data. Nothing reads these fields after the handlers run.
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
    /// This sink only forwards calls. It holds the host so each event is raised on it with the host
    /// as sender.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkInfoBarEventMulticaster : Microsoft.Office.Interop.Outlook.OlkInfoBarEvents
    {
        private AxOlkInfoBar parent;
        public AxOlkInfoBarEventMulticaster(AxOlkInfoBar parent)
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
    
    [System.Windows.Forms.AxHost.ClsidAttribute("{0006f04f-0000-0000-c000-000000000046}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxOlkContactPhoto : System.Windows.Forms.AxHost
    {
        private Microsoft.Office.Interop.Outlook._OlkContactPhoto ocx;
        private AxOlkContactPhotoEventMulticaster eventMulticaster;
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
        [System.Runtime.InteropServices.DispId(-522)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image MouseIcon
        {
            get
            {
                if ((object)this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetPictureFromIPicture(this.ocx.MouseIcon);
            }
            set
            {
                if ((object)this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MouseIcon = ((stdole.StdPicture)(System.Windows.Forms.AxHost.GetIPictureFromPicture(value)));
            }
        }
        [System.Runtime.InteropServices.DispId(-521)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlMousePointer MousePointer
        {
            get
            {
                if ((object)this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MousePointer;
            }
            set
            {
                if ((object)this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MousePointer = value;
            }
        }
        private System.EventHandler ClickEventDelegate;
        public event System.EventHandler ClickEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.ClickEventDelegate = ((System.EventHandler)(System.Delegate.Combine(this.ClickEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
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
            catch (System.Exception e)
            {
            }
        }
        protected override void DetachSink()
        {
            try
            {
                // Throws when cookie was never set. The catch keeps disposal from failing.
                this.cookie.Disconnect();
            }
            catch (System.Exception e)
            {
            }
        }
        protected override void AttachInterfaces()
        {
            try
            {
                // A failed cast leaves ocx null. Enabled then falls back to base, while the mouse
                // properties throw.
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkContactPhoto)(this.GetOcx()));
            }
            catch (System.Exception e)
            {
            }
        }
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
}
