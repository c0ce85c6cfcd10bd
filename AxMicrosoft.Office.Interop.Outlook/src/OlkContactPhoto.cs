namespace AxMicrosoft.Office.Interop.Outlook
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms.Design;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkContactPhotoEventMulticaster : Microsoft.Office.Interop.Outlook.OlkContactPhotoEvents {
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
            OlkContactPhotoEvents_KeyDownEvent e = new OlkContactPhotoEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;

        }

        public virtual void KeyPress(ref int keyAscii) {
            OlkContactPhotoEvents_KeyPressEvent e = new OlkContactPhotoEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;

        }

        public virtual void KeyUp(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift) {
            OlkContactPhotoEvents_KeyUpEvent e = new OlkContactPhotoEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;

        }

        public virtual void Change() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnChange(parent, e);

        }

    }
    
    [AxHost.ClsidAttribute("{0006f050-0000-0000-c000-000000000046}")]
    [DesignTimeVisible(true)]
    public class AxOlkBusinessCardControl : AxHost {
        private Microsoft.Office.Interop.Outlook._OlkBusinessCardControl ocx;
        private AxOlkBusinessCardControlEventMulticaster eventMulticaster;
        private AxHost.ConnectionPointCookie cookie;
        
        public AxOlkBusinessCardControl() : 
                base("0006f050-0000-0000-c000-000000000046") {
        }

        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdPicture")]
        [DispId(-522)]
        public virtual System.Drawing.Image MouseIcon {
            get {
                // Properties guard against a null ocx because it is only set once the ActiveX
                // control has been created and its interfaces attached.
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The control hands back a COM picture, which AxHost converts to a
                // System.Drawing.Image for the form designer and callers.
                return AxHost.GetPictureFromIPicture(ocx.MouseIcon);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The reverse conversion: a managed Image is wrapped as an IPicture and cast to
                // the StdPicture type the control expects.
                ocx.MouseIcon = ((stdole.StdPicture)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispId(-521)]
        public virtual Microsoft.Office.Interop.Outlook.OlMousePointer MousePointer {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MousePointer;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MousePointer = value;
            }
        }
        
        public event EventHandler ClickEvent;
        
        public event EventHandler DoubleClickEvent;
        
        public event OlkBusinessCardControlEvents_MouseDownEventHandler MouseDownEvent;
        
        public event OlkBusinessCardControlEvents_MouseMoveEventHandler MouseMoveEvent;
        
        public event OlkBusinessCardControlEvents_MouseUpEventHandler MouseUpEvent;
        
        /// <summary>
        /// A failure to connect the event sink is swallowed, so the control still hosts but no
        /// Click, DoubleClick or mouse events ever reach the application handlers.
        /// </summary>
        protected override void CreateSink() {
            try {
                eventMulticaster = new AxOlkBusinessCardControlEventMulticaster(this);
                // The connection point needs ocx, which AttachInterfaces sets; if that cast
                // failed, ocx is null here and the resulting exception is swallowed by the catch
                // below.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkBusinessCardControlEvents));
            }
            catch (Exception ) {
            }
        }
        
        /// <summary>
        /// If CreateSink failed before the cookie was assigned, cookie is null and Disconnect
        /// throws; the empty catch keeps that from escaping during teardown.
        /// </summary>
        protected override void DetachSink() {
            try {
                cookie.Disconnect();
            }
            catch (Exception ) {
            }
        }
        
        /// <summary>
        /// A cast failure leaves ocx null, after which every property getter and setter throws
        /// InvalidActiveXStateException instead of calling into the control.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkBusinessCardControl)(this.GetOcx()));
            }
            catch (Exception ) {
            }
        }

        /// <summary>
        /// Each raise method checks for subscribers first, since invoking an event with no handlers
        /// would throw a NullReferenceException.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, EventArgs e) {
            if ((this.ClickEvent != null)) {
                this.ClickEvent(sender, e);
            }
        }
        internal void RaiseOnDoubleClickEvent(object sender, EventArgs e) {
            if ((this.DoubleClickEvent != null)) {
                this.DoubleClickEvent(sender, e);
            }
        }
        internal void RaiseOnMouseDownEvent(object sender, OlkBusinessCardControlEvents_MouseDownEvent e) {
            if ((this.MouseDownEvent != null)) {
                this.MouseDownEvent(sender, e);
            }
        }
        internal void RaiseOnMouseMoveEvent(object sender, OlkBusinessCardControlEvents_MouseMoveEvent e) {
            if ((this.MouseMoveEvent != null)) {
                this.MouseMoveEvent(sender, e);
            }
        }
        internal void RaiseOnMouseUpEvent(object sender, OlkBusinessCardControlEvents_MouseUpEvent e) {
            if ((this.MouseUpEvent != null)) {
                this.MouseUpEvent(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Argument holder for a mouse event; fields are public so handlers read the button, shift
    /// state and coordinates directly.
    /// </summary>
    public class OlkBusinessCardControlEvents_MouseDownEvent {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkBusinessCardControlEvents_MouseDownEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public class OlkBusinessCardControlEvents_MouseMoveEvent {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkBusinessCardControlEvents_MouseMoveEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public class OlkBusinessCardControlEvents_MouseUpEvent {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;
        public OlkBusinessCardControlEvents_MouseUpEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Implements the control's event interface as a COM sink; ClassInterfaceType.None keeps only
    /// that interface exposed to COM.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkBusinessCardControlEventMulticaster : Microsoft.Office.Interop.Outlook.OlkBusinessCardControlEvents {
        private AxOlkBusinessCardControl parent;
        public AxOlkBusinessCardControlEventMulticaster(AxOlkBusinessCardControl parent) {
                this.parent = parent;
        }

        public virtual void Click() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnClickEvent(parent, e);

        }

        public virtual void DoubleClick() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnDoubleClickEvent(parent, e);

        }

        public virtual void MouseDown(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkBusinessCardControlEvents_MouseDownEvent e = new OlkBusinessCardControlEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);

        }

        public virtual void MouseMove(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkBusinessCardControlEvents_MouseMoveEvent e = new OlkBusinessCardControlEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);

        }

        public virtual void MouseUp(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkBusinessCardControlEvents_MouseUpEvent e = new OlkBusinessCardControlEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);

        }

    }
    
    /// <summary>
    /// Hosts the form page control; it exposes only the Page property, and its event sink
    /// implements no event members, so no events are forwarded.
    /// </summary>
    [AxHost.ClsidAttribute("{0006f055-0000-0000-c000-000000000046}")]
    [DesignTimeVisible(true)]
    public class AxOlkPageControl : AxHost {
        private Microsoft.Office.Interop.Outlook._OlkPageControl ocx;
        private AxOlkPageControlEventMulticaster eventMulticaster;
        private AxHost.ConnectionPointCookie cookie;
        
        public AxOlkPageControl() : 
                base("0006f055-0000-0000-c000-000000000046") {
        }

        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispId(64465)]
        public virtual Microsoft.Office.Interop.Outlook.OlPageType Page {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Page", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Page;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Page", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Page = value;
            }
        }

        /// <summary>
        /// As with the business card control, sink setup errors are swallowed, leaving the host
        /// usable without events.
        /// </summary>
        protected override void CreateSink() {
            try {
                eventMulticaster = new AxOlkPageControlEventMulticaster(this);
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkPageControlEvents));
            }
            catch (Exception ) {
            }
        }
        
        protected override void DetachSink() {
            try {
                cookie.Disconnect();
            }
            catch (Exception ) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkPageControl)(this.GetOcx()));
            }
            catch (Exception ) {
            }
        }
    }
    
    /// <summary>
    /// Sink for the page control; it holds the parent but has no event methods to forward.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkPageControlEventMulticaster : Microsoft.Office.Interop.Outlook.OlkPageControlEvents {
        private AxOlkPageControl parent;
        public AxOlkPageControlEventMulticaster(AxOlkPageControl parent) {
                this.parent = parent;
        }
    }
}
