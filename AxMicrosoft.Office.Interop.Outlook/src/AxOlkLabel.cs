/*
 * Wraps an ActiveX label control, created by class id, as a Windows Forms control whose properties
 * and events forward to it. The base AxHost calls AttachInterfaces to store the control's
 * _OlkLabel interface in ocx, and calls CreateSink to connect an event sink object. That sink is
 * given this wrapper so it can reach the internal Raise helpers, which fire the public
 * Event-suffixed events. Most properties forward straight to ocx and throw
 * InvalidActiveXStateException while it is null. BackColor, Enabled, Font and ForeColor instead
 * keep a copy on the base control and read from it until the control is live, and every lifecycle
 * override discards its exceptions.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using Microsoft.Win32;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Runtime.InteropServices;
using Microsoft.Office.Interop.Outlook;
using stdole;

namespace AxMicrosoft.Office.Interop.Outlook
{
	using System.Runtime.InteropServices;

	/// <summary>
	/// Hosts the label control by its class id; the constructor argument must match the Clsid
	/// attribute.
	/// </summary>
	[DefaultProperty("Value")]
	[DesignTimeVisible(true)]
	[AxHost.ClsidAttribute("{0006f067-0000-0000-c000-000000000046}")]
	public class AxOlkLabel : AxHost
	{
		
		/// <summary>
		/// Stays null until AttachInterfaces succeeds; members that need the control throw while it
		/// is null.
		/// </summary>
		private _OlkLabel ocx;
		
		/// <summary>
		/// Created in CreateSink with a reference to this wrapper; holding it in a field keeps a
		/// managed reference to the same sink object that was handed to the connection point.
		/// </summary>
		private AxOlkLabelEventMulticaster eventMulticaster;
		
		/// <summary>
		/// Kept so DetachSink can disconnect the same connection that CreateSink opened.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Only passes the class id to AxHost, which creates the control later; ocx, the sink and
        /// the cookie all stay null here until the base calls AttachInterfaces and CreateSink.
        /// </summary>
        public AxOlkLabel() : base("0006f067-0000-0000-c000-000000000046"){
        }

        #region PROPERTY: Accelerator 

        /// <summary>
        /// Hidden stops the Windows Forms designer from writing this property into generated code,
        /// and DispId binds it to the control's dispatch member; every property below carries the
        /// same pair.
        /// </summary>
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-543)]
        public virtual System.String Accelerator{
            get {
                // The null check guards every access, so reading or writing before the control is
                // attached, or after a failed cast in AttachInterfaces, raises an exception naming
                // the property and whether it was a get or a set.
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("Accelerator", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // No value is cached on the wrapper; each read goes to the control, so the result
                // reflects its current state.
                return ocx.Accelerator;
            }
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("Accelerator", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Written straight through; the wrapper does no checking of the string itself.
                ocx.Accelerator = value;
            }
        }

        #endregion

        #region PROPERTY: CtlAutoSize 

        /// <summary>
        /// The wrapper name differs from the control's AutoSize, which it forwards to;
        /// Control.AutoSize on the base class is a separate property and is not touched here.
        /// </summary>
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-500)]
        public virtual System.Boolean CtlAutoSize{
            get {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("CtlAutoSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AutoSize;
            }
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("CtlAutoSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AutoSize = value;
            }
        }

        #endregion

        #region PROPERTY: BackColor 

        /// <summary>
        /// Browsable(true) keeps this override visible in the property grid, and ComAliasName
        /// records that the control's own type is a 32-bit OLE colour even though the wrapper
        /// exposes Color.
        /// </summary>
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [Browsable(true)]
        [DispId(-501)]
        [ComAliasName("System.UInt32")]
        public override System.Drawing.Color BackColor{
            // Falls back to the base colour until the control exists and its properties are valid,
            // so design-time reads do not throw.
            get {
                if (((ocx != null)
                            && PropsValid())){
                    // The OLE colour keeps red in the low byte, so a control value of 0x000000FF
                    // comes back as pure red (255, 0, 0).
                    return AxHost.GetColorFromOleColor(ocx.BackColor);
                }
                // Reached whenever ocx is null or PropsValid returns false, giving the value last
                // stored on the base control.
                return base.BackColor;
            }
            // The base value is set first so it is kept even while no control is attached.
            set {
                base.BackColor = value;
                if ((ocx != null)){
                    // Converts back to OLE form, so Color.Red becomes 0x000000FF before the
                    // control receives it.
                    ocx.BackColor = AxHost.GetOleColorFromColor(value);
                }
            }
        }

        #endregion

        #region PROPERTY: BackStyle 

        /// <summary>
        /// The interop enum is passed as is; no conversion happens between wrapper and control.
        /// </summary>
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-502)]
        public virtual Microsoft.Office.Interop.Outlook.OlBackStyle BackStyle{
            get {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BackStyle;
            }
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BackStyle = value;
            }
        }

        #endregion

        #region PROPERTY: BorderStyle 

        /// <summary>
        /// Unlike BackColor, there is no base-class fallback here, so this and the other plain
        /// forwarding properties cannot be read before the control exists.
        /// </summary>
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-504)]
        public virtual Microsoft.Office.Interop.Outlook.OlBorderStyle BorderStyle{
            get {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderStyle;
            }
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderStyle = value;
            }
        }

        #endregion

        #region PROPERTY: Caption 

        /// <summary>
        /// Caption is separate from the base Control.Text; setting one does not update the other
        /// anywhere in this class.
        /// </summary>
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-518)]
        public virtual System.String Caption{
            get {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Caption;
            }
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Caption = value;
            }
        }

        #endregion

        #region PROPERTY: Enabled 

        /// <summary>
        /// Because this overrides Control.Enabled, code that holds the wrapper as a plain Control
        /// reaches this getter and setter too.
        /// </summary>
        [
         Browsable(true)
        ]
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-514)]
        public override System.Boolean Enabled{
            // Same fallback as BackColor: base value until the control is live.
            get {
                if (((ocx != null)
                            && PropsValid())){
                    // When the control is live, its answer wins even if it differs from
                    // base.Enabled.
                    return ocx.Enabled;
                }
                return base.Enabled;
            }
            // Updates both sides so the wrapper's enabled state matches the control.
            set {
                base.Enabled = value;
                if ((ocx != null)){
                    ocx.Enabled = value;
                }
            }
        }

        #endregion

        #region PROPERTY: Font 

        [
         Browsable(true)
        ]
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-512)]
        [ComAliasName("stdole.StdFont")]
        public override System.Drawing.Font Font{
            // The font is read from the control when it is live and from the base otherwise; a
            // new font goes to both.
            get {
                if (((ocx != null)
                            && PropsValid())){
                    // GetFontFromIFont turns the control's COM font into a managed Font on every
                    // read of the getter.
                    return AxHost.GetFontFromIFont(ocx.Font);
                }
                return base.Font;
            }
            set {
                // The base font is stored before the conversion below, so if converting or the
                // StdFont cast throws, the base already holds the new font while the control keeps
                // the old one.
                base.Font = value;
                if ((ocx != null)){
                    // GetIFontFromFont returns an object, and the explicit cast throws
                    // InvalidCastException if that object is not a StdFont.
                    ocx.Font = (stdole.StdFont)AxHost.GetIFontFromFont(value);
                }
            }
        }

        #endregion

        #region PROPERTY: ForeColor 

        /// <summary>
        /// Same live-or-base pattern and OLE colour conversion as BackColor, applied to the
        /// foreground colour.
        /// </summary>
        [
         Browsable(true)
        ]
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-513)]
        [ComAliasName("System.UInt32")]
        public override System.Drawing.Color ForeColor{
            get {
                if (((ocx != null)
                            && PropsValid())){
                    return AxHost.GetColorFromOleColor(ocx.ForeColor);
                }
                return base.ForeColor;
            }
            set {
                base.ForeColor = value;
                if ((ocx != null)){
                    ocx.ForeColor = AxHost.GetOleColorFromColor(value);
                }
            }
        }

        #endregion

        #region PROPERTY: MouseIcon 

        /// <summary>
        /// ComAliasName marks the control's type as a COM picture while the wrapper works with
        /// System.Drawing.Image.
        /// </summary>
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-522)]
        [ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image MouseIcon{
            get {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Converts the control's picture into a managed image.
                return AxHost.GetPictureFromIPicture(ocx.MouseIcon);
            }
            // Unlike the colour and font properties, there is no base copy here, so assigning an
            // icon before attach throws instead of being remembered.
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The managed image has to be turned into a COM picture before the control takes
                // it.
                ocx.MouseIcon = (stdole.StdPicture)AxHost.GetIPictureFromPicture(value);
            }
        }

        #endregion

        #region PROPERTY: MousePointer 

        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-521)]
        public virtual Microsoft.Office.Interop.Outlook.OlMousePointer MousePointer{
            get {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MousePointer;
            }
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MousePointer = value;
            }
        }

        #endregion

        #region PROPERTY: TextAlign 

        /// <summary>
        /// TextAlign is a new virtual property, not an override, as the base Control class has no
        /// TextAlign of its own.
        /// </summary>
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(10004)]
        public virtual Microsoft.Office.Interop.Outlook.OlTextAlign TextAlign{
            get {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("TextAlign", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TextAlign;
            }
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("TextAlign", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TextAlign = value;
            }
        }

        #endregion

        #region PROPERTY: WordWrap 

        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(-536)]
        public virtual System.Boolean WordWrap{
            get {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("WordWrap", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.WordWrap;
            }
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("WordWrap", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.WordWrap = value;
            }
        }

        #endregion

        #region PROPERTY: Value 

        /// <summary>
        /// Hidden from the property grid; reads and writes throw until the control is attached.
        /// </summary>
        [
         Browsable(false)
        ]
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(0)]
        public virtual System.Object Value{
            // The object is passed through untyped, so callers must cast it to whatever the
            // control returns; DefaultProperty on the class names this property.
            get {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Value;
            }
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Value = value;
            }
        }

        #endregion

        #region PROPERTY: UseHeaderColor 

        /// <summary>
        /// A plain boolean forwarded to the control; the DispId is the only binding between the
        /// two.
        /// </summary>
        [
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        [DispId(64537)]
        public virtual System.Boolean UseHeaderColor{
            get {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("UseHeaderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.UseHeaderColor;
            }
            set {
                if ((ocx == null)){
                    throw new AxHost.InvalidActiveXStateException("UseHeaderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.UseHeaderColor = value;
            }
        }

        #endregion

        #region EVENT: Click 

        /// <summary>
        /// The Raise helpers invoke only these Event-suffixed events, not the base Control events
        /// with the same root name.
        /// </summary>
        public event System.EventHandler ClickEvent;

        #endregion

        #region EVENT: DoubleClick 

        public event System.EventHandler DoubleClickEvent;

        #endregion

        #region EVENT: MouseDown 

        /// <summary>
        /// The mouse events use their own handler and argument types, which the Raise helpers below
        /// pass through unchanged.
        /// </summary>
        public event OlkLabelEvents_MouseDownEventHandler MouseDownEvent;

        #endregion

        #region EVENT: MouseMove 

        public event OlkLabelEvents_MouseMoveEventHandler MouseMoveEvent;

        #endregion

        #region EVENT: MouseUp 

        public event OlkLabelEvents_MouseUpEventHandler MouseUpEvent;

        #endregion

        /// <summary>
        /// Creation failures are swallowed, so events may silently never fire.
        /// </summary>
        protected override void CreateSink(){
            // If either step throws, nothing is reported; a failure in the connection leaves
            // eventMulticaster set but cookie null, which DetachSink then meets.
            try {
                // Passing this gives the sink a path back to the internal Raise helpers.
                eventMulticaster = new AxOlkLabelEventMulticaster(this);
                // Connects through the label's event interface; the multicaster has to implement
                // it.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkLabelEvents));
            }
            catch {
            }
        }

        /// <summary>
        /// If no connection was made, cookie is null and the resulting exception is swallowed.
        /// </summary>
        protected override void DetachSink(){
            try {
                cookie.Disconnect();
            }
            catch {
            }
        }

        /// <summary>
        /// If the cast fails, ocx stays null and member access throws InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces(){
            try {
                // GetOcx returns the created control object, and casting it to the _OlkLabel
                // interface asks the COM object for that interface; the result is what every
                // property and CreateSink use.
                this.ocx = ((_OlkLabel)(this.GetOcx()));
            }
            catch {
            }
        }

        #region UI Side of wrapper code 

        /// <summary>
        /// Each Raise helper checks for subscribers first, because raising a null delegate would
        /// throw.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e){
          // Handlers run synchronously on the calling thread, in subscription order, with the
          // sender and arguments exactly as passed in.
          if (ClickEvent != null){
            ClickEvent(sender, e);
          }
        }

        /// <summary>
        /// Same null check as Click; an exception from a handler propagates to whoever called this
        /// helper.
        /// </summary>
        internal void RaiseOnDoubleClickEvent(object sender, System.EventArgs e){
          if (DoubleClickEvent != null){
            DoubleClickEvent(sender, e);
          }
        }

        /// <summary>
        /// The same argument object is handed to every subscriber in turn, so if it can be changed,
        /// a change made by one handler is seen by the next.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, AxMicrosoft.Office.Interop.Outlook.OlkLabelEvents_MouseDownEvent e){
          if (MouseDownEvent != null){
            MouseDownEvent(sender, e);
          }
        }

        /// <summary>
        /// Mouse moves can fire often, and with no subscriber this reduces to a single null check.
        /// </summary>
        internal void RaiseOnMouseMoveEvent(object sender, AxMicrosoft.Office.Interop.Outlook.OlkLabelEvents_MouseMoveEvent e){
          if (MouseMoveEvent != null){
            MouseMoveEvent(sender, e);
          }
        }

        /// <summary>
        /// No value is returned, so handlers can report back only through the argument object.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, AxMicrosoft.Office.Interop.Outlook.OlkLabelEvents_MouseUpEvent e){
          if (MouseUpEvent != null){
            MouseUpEvent(sender, e);
          }
        }

        #endregion
	}
}
