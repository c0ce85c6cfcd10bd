/*
 * Hosts an ActiveX time control inside a Windows Forms AxHost and relays its COM events as .NET
 * events. AxHost calls AttachInterfaces to fill ocx with the control's interface, and CreateSink
 * then connects an AxOlkTimeControlEventMulticaster to the control's event connection point. Until
 * ocx is set, most properties and DropDown throw InvalidActiveXStateException, while the five
 * properties shared with Control fall back to the base value. Each COM event reaches a multicaster
 * method, which packs its arguments into one of the event classes here and calls the matching
 * Raise method on the wrapper. For ref arguments, the multicaster copies the handler's edits back
 * to the control.
 */
namespace AxMicrosoft.Office.Interop.Outlook {
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    /// <summary>
    /// Represents the managed wrapper for the object 'OlkTimeControl'. This member supports the .NET Framework infrastructure, and is not intended to be used directly from your code.
    /// </summary>
    [DefaultProperty("Value")]
    [DesignTimeVisible(true)]
    [AxHost.ClsidAttribute("{0006f051-0000-0000-c000-000000000046}")]
    public class AxOlkTimeControl : AxHost {
        
        /// <summary>
        /// Interface pointer to the hosted control. It is null until AttachInterfaces succeeds, and
        /// it stays null if the cast there fails, because that exception is swallowed. Every member
        /// that talks to the control checks it first.
        /// </summary>
        private Microsoft.Office.Interop.Outlook._OlkTimeControl ocx;
        
        /// <summary>
        /// Sink object that the control calls back into. It is created in CreateSink and holds a
        /// reference back to this wrapper.
        /// </summary>
        private AxOlkTimeControlEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Subscription to the control's event interface, made in CreateSink and broken in
        /// DetachSink. It is null if CreateSink failed before the connection was made.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Passes the class id to AxHost, which creates the ActiveX control from it. The same id
        /// appears in the ClsidAttribute above.
        /// </summary>
        public AxOlkTimeControl() : 
                base("0006f051-0000-0000-c000-000000000046") {
        }
        
        /// <summary>
        /// The name differs from the control's own AutoSize, which keeps it apart from the AutoSize
        /// that Control already defines. Like the other plain properties it has no fallback and
        /// throws InvalidActiveXStateException when ocx is null, naming the property and whether a
        /// get or a set failed.
        /// </summary>
        [DispId(-500)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CtlAutoSize {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlAutoSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoSize;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlAutoSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoSize = value;
            }
        }
        
        /// <summary>
        /// Passes straight to the control. The Hidden attribute keeps the designer from writing
        /// this value into form code, as it does for every property here.
        /// </summary>
        [DispId(218)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AutoWordSelect {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AutoWordSelect", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoWordSelect;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AutoWordSelect", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoWordSelect = value;
            }
        }
        
        /// <summary>
        /// One of the five ambient properties. Reads go to the control only when it is attached and
        /// PropsValid returns true; otherwise base.BackColor answers. The value crosses COM as an
        /// OLE color, which ComAliasName marks as a UInt32.
        /// </summary>
        [DispId(-501)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [Browsable(true)]
        public override Color BackColor {
            get {
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    // Converts the control's OLE color back to a System.Drawing.Color.
                    return AxHost.GetColorFromOleColor(this.ocx.BackColor);
                }
                return base.BackColor;
            }
            set {
                // The base is updated first and on every call, so the value is kept while no
                // control is attached. The control is updated only if ocx exists.
                base.BackColor = value;
                if ((this.ocx != null)) {
                    this.ocx.BackColor = AxHost.GetOleColorFromColor(value);
                }
            }
        }
        
        [DispId(-502)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlBackStyle BackStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BackStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BackStyle = value;
            }
        }
        
        /// <summary>
        /// Same pattern as BackColor, but with no conversion: the bool passes straight through to
        /// the control.
        /// </summary>
        [DispId(-514)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        public override bool Enabled {
            get {
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
            set {
                base.Enabled = value;
                if ((this.ocx != null)) {
                    this.ocx.Enabled = value;
                }
            }
        }
        
        [DispId(224)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlEnterFieldBehavior EnterFieldBehavior {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("EnterFieldBehavior", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EnterFieldBehavior;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("EnterFieldBehavior", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EnterFieldBehavior = value;
            }
        }
        
        [DispId(-512)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdFont")]
        [Browsable(true)]
        public override System.Drawing.Font Font {
            // Mirrors ForeColor: the base keeps the font, and the control gets it once attached.
            get {
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    return AxHost.GetFontFromIFont(this.ocx.Font);
                }
                return base.Font;
            }
            set {
                base.Font = value;
                if ((this.ocx != null)) {
                    // GetIFontFromFont returns an object, which is cast here to StdFont, the type
                    // the control's Font property takes.
                    this.ocx.Font = ((stdole.StdFont)(AxHost.GetIFontFromFont(value)));
                }
            }
        }
        
        /// <summary>
        /// Mirrors BackColor, with the same OLE color conversion in both directions.
        /// </summary>
        [DispId(-513)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [Browsable(true)]
        public override Color ForeColor {
            get {
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    return AxHost.GetColorFromOleColor(this.ocx.ForeColor);
                }
                return base.ForeColor;
            }
            set {
                base.ForeColor = value;
                if ((this.ocx != null)) {
                    this.ocx.ForeColor = AxHost.GetOleColorFromColor(value);
                }
            }
        }
        
        [DispId(207)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool HideSelection {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HideSelection", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HideSelection;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HideSelection", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HideSelection = value;
            }
        }
        
        /// <summary>
        /// Plain property with no base copy, so a value cannot be stored before the control is
        /// attached.
        /// </summary>
        [DispId(10)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Locked {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Locked", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Locked;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Locked", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Locked = value;
            }
        }
        
        /// <summary>
        /// The control holds this value as a picture. The getter converts the IPicture to an Image,
        /// and the setter converts the Image back and casts it to StdPicture. Unlike Font, nothing
        /// is kept in the base, so both directions need the control attached.
        /// </summary>
        [DispId(-522)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image MouseIcon {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture(this.ocx.MouseIcon);
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MouseIcon = ((stdole.StdPicture)(AxHost.GetIPictureFromPicture(value)));
            }
        }
        
        [DispId(-521)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlMousePointer MousePointer {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MousePointer;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MousePointer = value;
            }
        }
        
        /// <summary>
        /// The DateTime goes to and from the control unchanged, with no range check in this
        /// wrapper.
        /// </summary>
        [DispId(64468)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.DateTime ReferenceTime {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ReferenceTime", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ReferenceTime;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ReferenceTime", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ReferenceTime = value;
            }
        }
        
        [DispId(64469)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlTimeStyle Style {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Style", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Style;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Style", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Style = value;
            }
        }
        
        [DispId(64466)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.DateTime Time {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Time", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Time;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Time", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Time = value;
            }
        }
        
        /// <summary>
        /// Ambient like BackColor. Before attach, or while PropsValid is false, the text comes from
        /// base.Text; the setter writes to both the base and the control.
        /// </summary>
        [DispId(-517)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        public override string Text {
            get {
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    return this.ocx.Text;
                }
                return base.Text;
            }
            set {
                base.Text = value;
                if ((this.ocx != null)) {
                    this.ocx.Text = value;
                }
            }
        }
        
        [DispId(10004)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlTextAlign TextAlign {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TextAlign", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TextAlign;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TextAlign", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextAlign = value;
            }
        }
        
        /// <summary>
        /// DefaultProperty names this member. Because it is typed object, whatever the control
        /// returns is passed through unconverted, and any object given is handed to the control as
        /// is.
        /// </summary>
        [DispId(0)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual object Value {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Value;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Value = value;
            }
        }
        
        /// <summary>
        /// Like Time and ReferenceTime, this DateTime is passed through with no checks.
        /// </summary>
        [DispId(64475)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.DateTime IntervalTime {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("IntervalTime", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IntervalTime;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("IntervalTime", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IntervalTime = value;
            }
        }

        /// <summary>
        /// The Event suffix keeps these names apart from the inherited Control events Click,
        /// DoubleClick, MouseDown, MouseMove, MouseUp, Enter, KeyDown, KeyPress and KeyUp. The
        /// multicaster raises only the suffixed ones, so a handler for the control's own clicks
        /// goes on ClickEvent.
        /// </summary>
        public event System.EventHandler ClickEvent;
        
        public event System.EventHandler DoubleClickEvent;

        public event OlkTimeControlEvents_MouseDownEventHandler MouseDownEvent;

        public event OlkTimeControlEvents_MouseMoveEventHandler MouseMoveEvent;

        public event OlkTimeControlEvents_MouseUpEventHandler MouseUpEvent;

        public event System.EventHandler EnterEvent;

        /// <summary>
        /// A handler may set cancel on the argument, and the multicaster passes that value back to
        /// the control.
        /// </summary>
        public event OlkTimeControlEvents_ExitEventHandler Exit;

        public event OlkTimeControlEvents_KeyDownEventHandler KeyDownEvent;

        public event OlkTimeControlEvents_KeyPressEventHandler KeyPressEvent;

        public event OlkTimeControlEvents_KeyUpEventHandler KeyUpEvent;
        
        public event System.EventHandler Change;
        
        public event System.EventHandler DropButtonClick;
        
        public event System.EventHandler AfterUpdate;

        /// <summary>
        /// Uses the same cancel round trip as Exit.
        /// </summary>
        public event OlkTimeControlEvents_BeforeUpdateEventHandler BeforeUpdate;
        
        /// <summary>
        /// Forwards to the control's DropDown. Like the plain properties, it throws
        /// InvalidActiveXStateException, here with the MethodInvoke kind, if no control is
        /// attached.
        /// </summary>
        public virtual void DropDown() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("DropDown", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DropDown();
        }
        
        /// <summary>
        /// AxHost calls this once the control exists. It subscribes the multicaster to the
        /// control's OlkTimeControlEvents interface. Any failure is swallowed, which leaves cookie
        /// unset, and then no events arrive.
        /// </summary>
        protected override void CreateSink() {
            try {
                // The multicaster must exist before the cookie is made, because the cookie
                // registers this object with the control.
                this.eventMulticaster = new AxOlkTimeControlEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkTimeControlEvents));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Disconnects the sink. If CreateSink never set cookie, the null reference exception from
        /// this call is caught and ignored, as is any COM error.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// GetOcx returns the hosted control's object. If that object does not implement
        /// _OlkTimeControl, the cast throws, and the catch leaves ocx null.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkTimeControl)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Each Raise method tests the delegate for null, so an event with no handlers does
        /// nothing. The sender the multicaster passes in is this wrapper, not the COM object.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e) {
            if ((this.ClickEvent != null)) {
                this.ClickEvent(sender, e);
            }
        }
        
        internal void RaiseOnDoubleClickEvent(object sender, System.EventArgs e) {
            if ((this.DoubleClickEvent != null)) {
                this.DoubleClickEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseDownEvent(object sender, OlkTimeControlEvents_MouseDownEvent e) {
            if ((this.MouseDownEvent != null)) {
                this.MouseDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseMoveEvent(object sender, OlkTimeControlEvents_MouseMoveEvent e) {
            if ((this.MouseMoveEvent != null)) {
                this.MouseMoveEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseUpEvent(object sender, OlkTimeControlEvents_MouseUpEvent e) {
            if ((this.MouseUpEvent != null)) {
                this.MouseUpEvent(sender, e);
            }
        }
        
        internal void RaiseOnEnterEvent(object sender, System.EventArgs e) {
            if ((this.EnterEvent != null)) {
                this.EnterEvent(sender, e);
            }
        }
        
        /// <summary>
        /// All handlers receive the same mutable argument object, so a later handler sees cancel as
        /// an earlier one left it.
        /// </summary>
        internal void RaiseOnExit(object sender, OlkTimeControlEvents_ExitEvent e) {
            if ((this.Exit != null)) {
                this.Exit(sender, e);
            }
        }
        
        internal void RaiseOnKeyDownEvent(object sender, OlkTimeControlEvents_KeyDownEvent e) {
            if ((this.KeyDownEvent != null)) {
                this.KeyDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyPressEvent(object sender, OlkTimeControlEvents_KeyPressEvent e) {
            if ((this.KeyPressEvent != null)) {
                this.KeyPressEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyUpEvent(object sender, OlkTimeControlEvents_KeyUpEvent e) {
            if ((this.KeyUpEvent != null)) {
                this.KeyUpEvent(sender, e);
            }
        }
        
        internal void RaiseOnChange(object sender, System.EventArgs e) {
            if ((this.Change != null)) {
                this.Change(sender, e);
            }
        }
        
        internal void RaiseOnDropButtonClick(object sender, System.EventArgs e) {
            if ((this.DropButtonClick != null)) {
                this.DropButtonClick(sender, e);
            }
        }
        
        internal void RaiseOnAfterUpdate(object sender, System.EventArgs e) {
            if ((this.AfterUpdate != null)) {
                this.AfterUpdate(sender, e);
            }
        }
        
        internal void RaiseOnBeforeUpdate(object sender, OlkTimeControlEvents_BeforeUpdateEvent e) {
            if ((this.BeforeUpdate != null)) {
                this.BeforeUpdate(sender, e);
            }
        }
    }

    /// <summary>
    /// Carries the button, shift state and position the control reported for a mouse press. The
    /// fields are public, but the multicaster reads none of them back, so a handler's edits do not
    /// reach the control.
    /// </summary>
    public class OlkTimeControlEvents_MouseDownEvent {
        
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        
        /// <summary>
        /// The coordinate is stored exactly as the float the control passed, with no conversion.
        /// </summary>
        public float x;
        
        public float y;
        
        public OlkTimeControlEvents_MouseDownEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Same layout as the mouse-down class, filled once for each move the control reports.
    /// </summary>
    public class OlkTimeControlEvents_MouseMoveEvent {
        
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        
        public float x;
        
        public float y;
        
        public OlkTimeControlEvents_MouseMoveEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public class OlkTimeControlEvents_MouseUpEvent {
        
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        
        public float x;
        
        public float y;
        
        public OlkTimeControlEvents_MouseUpEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// cancel starts as the value the control passed by ref. After the handlers run, the
    /// multicaster writes it back, so setting it to true here is what reaches the control.
    /// </summary>
    public class OlkTimeControlEvents_ExitEvent {
        
        public bool cancel;
        
        public OlkTimeControlEvents_ExitEvent(bool cancel) {
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// keyCode is read back after the handlers run, so a handler can replace it; shift only flows
    /// in. For example, if the control passes 65 and a handler sets keyCode to 0, KeyDown returns 0
    /// through its ref parameter.
    /// </summary>
    public class OlkTimeControlEvents_KeyDownEvent {
        
        public int keyCode;
        
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        
        public OlkTimeControlEvents_KeyDownEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// keyAscii makes the same round trip as keyCode in the key-down class.
    /// </summary>
    public class OlkTimeControlEvents_KeyPressEvent {
        
        public int keyAscii;
        
        public OlkTimeControlEvents_KeyPressEvent(int keyAscii) {
            this.keyAscii = keyAscii;
        }
    }
    
    /// <summary>
    /// Same round trip as the key-down class, for key releases.
    /// </summary>
    public class OlkTimeControlEvents_KeyUpEvent {
        
        public int keyCode;
        
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        
        public OlkTimeControlEvents_KeyUpEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// Same cancel round trip as the Exit class, used for BeforeUpdate.
    /// </summary>
    public class OlkTimeControlEvents_BeforeUpdateEvent {
        
        public bool cancel;
        
        public OlkTimeControlEvents_BeforeUpdateEvent(bool cancel) {
            this.cancel = cancel;
        }
    }

    /// <summary>
    /// ClassInterfaceType.None makes COM reach this class only through OlkTimeControlEvents, the
    /// interface that CreateSink connects.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxOlkTimeControlEventMulticaster : Microsoft.Office.Interop.Outlook.OlkTimeControlEvents {
        
        /// <summary>
        /// The wrapper that every callback forwards to; it is also passed as the sender of every
        /// event.
        /// </summary>
        private AxOlkTimeControl parent;
        
        public AxOlkTimeControlEventMulticaster(AxOlkTimeControl parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// Callbacks with no arguments create a fresh EventArgs and pass it on, and nothing flows
        /// back to the control.
        /// </summary>
        public virtual void Click() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnClickEvent(parent, e);
        }
        
        public virtual void DoubleClick() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnDoubleClickEvent(parent, e);
        }
        
        /// <summary>
        /// Packs the four arguments into a new object on each call. Since they arrive by value,
        /// nothing is returned to the control.
        /// </summary>
        public virtual void MouseDown(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkTimeControlEvents_MouseDownEvent e = new OlkTimeControlEvents_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        public virtual void MouseMove(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkTimeControlEvents_MouseMoveEvent e = new OlkTimeControlEvents_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        public virtual void MouseUp(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y) {
            OlkTimeControlEvents_MouseUpEvent e = new OlkTimeControlEvents_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        public virtual void Enter() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnEnterEvent(parent, e);
        }
        
        /// <summary>
        /// The round trip for a ref parameter: copy the incoming cancel into the argument object,
        /// let the handlers run, then assign e.cancel back to the ref parameter. With no handlers,
        /// cancel comes back unchanged.
        /// </summary>
        public virtual void Exit(ref bool cancel) {
            OlkTimeControlEvents_ExitEvent e = new OlkTimeControlEvents_ExitEvent(cancel);
            this.parent.RaiseOnExit(parent, e);
            // Without this assignment, a handler's cancel would never reach the control.
            cancel = e.cancel;
        }
        
        /// <summary>
        /// Only keyCode is written back; shift is passed by value.
        /// </summary>
        public virtual void KeyDown(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift) {
            OlkTimeControlEvents_KeyDownEvent e = new OlkTimeControlEvents_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// A handler may replace keyAscii; the new value goes back to the control through the ref
        /// parameter.
        /// </summary>
        public virtual void KeyPress(ref int keyAscii) {
            OlkTimeControlEvents_KeyPressEvent e = new OlkTimeControlEvents_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }
        
        /// <summary>
        /// Same as KeyDown: keyCode makes the round trip, and shift does not.
        /// </summary>
        public virtual void KeyUp(ref int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift) {
            OlkTimeControlEvents_KeyUpEvent e = new OlkTimeControlEvents_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        public virtual void Change() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnChange(parent, e);
        }
        
        public virtual void DropButtonClick() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnDropButtonClick(parent, e);
        }
        
        public virtual void AfterUpdate() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnAfterUpdate(parent, e);
        }
        
        /// <summary>
        /// Same cancel round trip as Exit, for the BeforeUpdate callback.
        /// </summary>
        public virtual void BeforeUpdate(ref bool cancel) {
            OlkTimeControlEvents_BeforeUpdateEvent e = new OlkTimeControlEvents_BeforeUpdateEvent(cancel);
            this.parent.RaiseOnBeforeUpdate(parent, e);
            cancel = e.cancel;
        }
    }
}
