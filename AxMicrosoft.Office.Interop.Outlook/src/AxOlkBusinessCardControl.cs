/*
 * Hosts an ActiveX control in Windows Forms through AxHost, exposing two of its COM properties as
 * .NET properties and relaying its five COM events as .NET events. AxHost first calls
 * AttachInterfaces, which casts the created control to _OlkBusinessCardControl and stores it in
 * ocx. CreateSink then connects an event multicaster to the control's OlkBusinessCardControlEvents
 * connection point, and DetachSink disconnects it. Each COM event arrives at a multicaster method,
 * which packs the arguments into an event object and calls the matching internal Raise method on
 * the wrapper, which invokes any subscribed handlers with the wrapper as sender.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms.Design;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    /// <summary>
    /// The class id here and the string passed to the base constructor name the same COM class;
    /// AxHost creates the control from the constructor's string, so the two must be changed
    /// together.
    /// </summary>
    [AxHost.ClsidAttribute("{0006f050-0000-0000-c000-000000000046}")]
    [DesignTimeVisible(true)]
    public class AxOlkBusinessCardControl : AxHost {
        /// <summary>
        /// Typed COM interface to the hosted control; it stays null until AttachInterfaces
        /// succeeds, and every property accessor checks it before use.
        /// </summary>
        private Microsoft.Office.Interop.Outlook._OlkBusinessCardControl ocx;
        private AxOlkBusinessCardControlEventMulticaster eventMulticaster;
        /// <summary>
        /// Kept from CreateSink so DetachSink can disconnect the event sink; it stays null if
        /// CreateSink failed.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        public AxOlkBusinessCardControl() : 
                base("0006f050-0000-0000-c000-000000000046") {
        }

        /// <summary>
        /// Hidden keeps the designer from persisting the picture; the getter and setter convert
        /// between a .NET Image and the COM picture object through AxHost's helpers, and the DispId
        /// binds the property to that dispatch member.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdPicture")]
        [DispId(-522)]
        public virtual System.Drawing.Image MouseIcon {
            get {
                // Without an attached control there is nothing to forward to, so the access is
                // reported as an invalid ActiveX state rather than as a null reference.
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture(ocx.MouseIcon);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The IPicture from AxHost is cast to StdPicture because that is the type the
                // interop property takes.
                ocx.MouseIcon = ((stdole.StdPicture)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Passes the enum straight through to the control, with the same attached-state check as
        /// MouseIcon.
        /// </summary>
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
        
        /// <summary>
        /// Raised with the wrapper as sender when the control's Click COM event reaches the
        /// multicaster.
        /// </summary>
        public event EventHandler ClickEvent;
        
        public event EventHandler DoubleClickEvent;
        
        public event OlkBusinessCardControlEvents_MouseDownEventHandler MouseDownEvent;
        
        public event OlkBusinessCardControlEvents_MouseMoveEventHandler MouseMoveEvent;
        
        public event OlkBusinessCardControlEvents_MouseUpEventHandler MouseUpEvent;
        
        /// <summary>
        /// Reads ocx, so it relies on AttachInterfaces having run first; any failure, including a
        /// control that offers no matching connection point, is swallowed, and the wrapper then
        /// delivers no events.
        /// </summary>
        protected override void CreateSink() {
            try {
                eventMulticaster = new AxOlkBusinessCardControlEventMulticaster(this);
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkBusinessCardControlEvents));
            }
            catch (Exception ) {
            }
        }
        
        /// <summary>
        /// If CreateSink never set cookie, the resulting exception is caught, so teardown goes on
        /// either way.
        /// </summary>
        protected override void DetachSink() {
            try {
                cookie.Disconnect();
            }
            catch (Exception ) {
            }
        }
        
        /// <summary>
        /// GetOcx returns the underlying COM object; if the cast fails the exception is swallowed
        /// and ocx stays null, so later property use throws InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkBusinessCardControl)(this.GetOcx()));
            }
            catch (Exception ) {
            }
        }

        /// <summary>
        /// Called only by the multicaster; with no subscribers the event is dropped.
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
    /// Carries the MouseDown arguments as public fields copied unchanged from the COM call, so
    /// handlers read button, shift state and the float coordinates exactly as the control supplied
    /// them.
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
    
    /// <summary>
    /// Same shape as the MouseDown object, filled from each MouseMove call.
    /// </summary>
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
    
    /// <summary>
    /// Same shape again, filled from each MouseUp call.
    /// </summary>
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
    /// ClassInterface None means COM sees only the OlkBusinessCardControlEvents interface this
    /// class implements, which is what the connection point calls into.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkBusinessCardControlEventMulticaster : Microsoft.Office.Interop.Outlook.OlkBusinessCardControlEvents {
        /// <summary>
        /// The wrapper whose Raise methods every event method forwards to.
        /// </summary>
        private AxOlkBusinessCardControl parent;
        public AxOlkBusinessCardControlEventMulticaster(AxOlkBusinessCardControl parent) {
                this.parent = parent;
        }

        /// <summary>
        /// Creates a fresh empty EventArgs for each call and reports the wrapper, not this object,
        /// as sender.
        /// </summary>
        public virtual void Click() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnClickEvent(parent, e);

        }

        public virtual void DoubleClick() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnDoubleClickEvent(parent, e);

        }

        /// <summary>
        /// Packs the four COM arguments into one MouseDown object so handlers get them as a single
        /// value; MouseMove and MouseUp below follow the same pattern with their own types.
        /// </summary>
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
}
