/*
 * Wraps an ActiveX control that has a caption, a picture and button-style events as a Windows
 * Forms control hosted through AxHost. AttachInterfaces stores the control's interface in ocx, and
 * CreateSink then connects an AxOlkCommandButtonEventMulticaster to the control's event connection
 * point. Properties forward to ocx. Events travel from the control into the multicaster, which
 * packs the arguments and calls the internal Raise methods here, and those invoke the delegates
 * stored by the event accessors. DetachSink breaks the connection through the saved cookie. Most
 * properties throw until ocx is set, while Enabled and Font fall back to the base Control.
 */
namespace AxMicrosoft.Office.Interop.Outlook {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    using System.ComponentModel;
    using System.Windows.Forms;
    using System.Drawing;

    /// <summary>
    /// The class id in ClsidAttribute and the one passed to the base constructor are the same
    /// string, so a change to one must be made to both.
    /// </summary>
    [DesignTimeVisible(true)]
    [ClsidAttribute("{0006f04a-0000-0000-c000-000000000046}")]
    public class AxOlkCommandButton : AxHost {
        /// <summary>
        /// Stays null until AttachInterfaces casts the object from GetOcx, and it remains null if
        /// that cast throws; every property here except Enabled and Font throws
        /// InvalidActiveXStateException while it is null.
        /// </summary>
        private Microsoft.Office.Interop.Outlook._OlkCommandButton ocx;
        /// <summary>
        /// The COM-visible sink created in CreateSink; it holds a back-reference to this instance
        /// and turns control callbacks into calls on the Raise methods.
        /// </summary>
        private AxOlkCommandButtonEventMulticaster eventMulticaster;
        /// <summary>
        /// The connection made in CreateSink, which DetachSink disconnects; it is null if
        /// CreateSink failed before the cookie was built.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// One multicast delegate per event, changed by the matching add and remove accessors and
        /// read by the matching Raise method; each is null while the event has no subscribers.
        /// </summary>
        private System.EventHandler onClickHandler;
        private System.EventHandler onDoubleClickHandler;
        private OlkCommandButtonEvents_MouseDownEventHandler onMouseDownHandler;
        private OlkCommandButtonEvents_MouseMoveEventHandler onMouseMoveHandler;
        private OlkCommandButtonEvents_MouseUpEventHandler onMouseUpHandler;
        private System.EventHandler onEnterHandler;
        private OlkCommandButtonEvents_ExitEventHandler onExitHandler;
        private OlkCommandButtonEvents_KeyDownEventHandler onKeyDownHandler;
        private OlkCommandButtonEvents_KeyPressEventHandler onKeyPressHandler;
        private OlkCommandButtonEvents_KeyUpEventHandler onKeyUpHandler;
        private System.EventHandler onAfterUpdateHandler;
        private OlkCommandButtonEvents_BeforeUpdateEventHandler onBeforeUpdateHandler;

        /// <summary>
        /// AxHost uses the class id passed here to create the hosted control, so no interface is
        /// available until AxHost later calls AttachInterfaces.
        /// </summary>
        public AxOlkCommandButton() : 
                base("0006f04a-0000-0000-c000-000000000046") {
        }

        [DispId(-543)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Accelerator {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(Accelerator), AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Accelerator;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(Accelerator), AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Accelerator = value;
            }
        }

        [DispId(-500)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CtlAutoSize {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(CtlAutoSize), AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoSize;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(CtlAutoSize), AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoSize = value;
            }
        }

        [DispId(-518)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Caption {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(Caption), AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Caption;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(Caption), AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Caption = value;
            }
        }

        [DispId(-514)]
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override bool Enabled {
            get {
                if ((this.ocx != null) 
                            && this.PropsValid()) {
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
            // base.Enabled is set first and always, so a value set before the control exists is
            // still what the getter returns; the control itself is updated only when ocx is
            // already set.
            set {
                base.Enabled = value;
                if ((this.ocx != null)) {
                    this.ocx.Enabled = value;
                }
            }
        }

        /// <summary>
        /// Setting Font stores it on the base Control and, once the control is live, sends it to the
        /// control, whose font the getter then returns.
        /// </summary>
        [DispId(-512)]
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdFont")]
        public override Font Font {
            get {
                if ((this.ocx != null) && this.PropsValid()) {
                    // GetFontFromIFont turns the control's OLE font into a managed Font, so each
                    // read builds its result from the control's current font.
                    return GetFontFromIFont(this.ocx.Font);
                }
                return base.Font;
            }
            set {
                base.Font = value;
                if (this.ocx != null) {
                    // GetIFontFromFont turns the managed Font into an OLE font object, and the
                    // cast to StdFont gives the type the interop property expects.
                    this.ocx.Font = (stdole.StdFont)GetIFontFromFont(value);
                }
            }
        }

        [DispId(-522)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image MouseIcon {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(MouseIcon), AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The control's picture is converted to a managed Image on each read; the setter
                // converts the other way with GetIPictureFromPicture and casts to StdPicture.
                return GetPictureFromIPicture(this.ocx.MouseIcon);
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(MouseIcon), AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MouseIcon = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }

        [DispId(-521)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlMousePointer MousePointer {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(MousePointer), AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MousePointer;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(MousePointer), AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MousePointer = value;
            }
        }

        [DispId(-536)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool WordWrap {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(WordWrap), AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WordWrap;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(WordWrap), AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WordWrap = value;
            }
        }

        [DispId(10004)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlTextAlign TextAlign {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(TextAlign), AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TextAlign;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(TextAlign), AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextAlign = value;
            }
        }

        [DispId(-523)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image Picture {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(Picture), AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Uses the same picture conversions as MouseIcon in both directions.
                return GetPictureFromIPicture(this.ocx.Picture);
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(Picture), AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Picture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }

        [DispId(26)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlPictureAlignment PictureAlignment {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(PictureAlignment), AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PictureAlignment;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(PictureAlignment), AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PictureAlignment = value;
            }
        }

        [DispId(64544)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool DisplayDropArrow {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(DisplayDropArrow), AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DisplayDropArrow;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException(nameof(DisplayDropArrow), AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DisplayDropArrow = value;
            }
        }

        /// <summary>
        /// The accessors are Synchronized, so adding and removing run under a lock on this
        /// instance, and concurrent subscriptions on one control do not overwrite each other's
        /// delegate combinations.
        /// </summary>
        public event System.EventHandler ClickEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onClickHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onClickHandler -= value;
            }
        }

        public event System.EventHandler DoubleClickEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onDoubleClickHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onDoubleClickHandler -= value;
            }
        }

        public event OlkCommandButtonEvents_MouseDownEventHandler MouseDownEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onMouseDownHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onMouseDownHandler -= value;
            }
        }

        public event OlkCommandButtonEvents_MouseMoveEventHandler MouseMoveEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onMouseMoveHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onMouseMoveHandler -= value;
            }
        }

        public event OlkCommandButtonEvents_MouseUpEventHandler MouseUpEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onMouseUpHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onMouseUpHandler -= value;
            }
        }

        public event System.EventHandler EnterEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onEnterHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onEnterHandler -= value;
            }
        }

        /// <summary>
        /// Handlers receive an OlkCommandButtonEvents_ExitEvent whose cancel field they may set;
        /// the multicaster passes the final value back to the control.
        /// </summary>
        public event OlkCommandButtonEvents_ExitEventHandler Exit {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onExitHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onExitHandler -= value;
            }
        }

        public event OlkCommandButtonEvents_KeyDownEventHandler KeyDownEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onKeyDownHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onKeyDownHandler -= value;
            }
        }

        public event OlkCommandButtonEvents_KeyPressEventHandler KeyPressEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onKeyPressHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onKeyPressHandler -= value;
            }
        }

        public event OlkCommandButtonEvents_KeyUpEventHandler KeyUpEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onKeyUpHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onKeyUpHandler -= value;
            }
        }

        public event System.EventHandler AfterUpdate {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onAfterUpdateHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onAfterUpdateHandler -= value;
            }
        }

        /// <summary>
        /// Like Exit, handlers may set the cancel field, and its value after all handlers have run
        /// goes back to the control.
        /// </summary>
        public event OlkCommandButtonEvents_BeforeUpdateEventHandler BeforeUpdate {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                onBeforeUpdateHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                onBeforeUpdateHandler -= value;
            }
        }

        /// <summary>
        /// Builds the multicaster with a back-reference to this instance and registers it with the
        /// control for the OlkCommandButtonEvents interface. Any exception is caught and discarded,
        /// so if the registration fails the control stays usable but none of the events below is
        /// raised.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxOlkCommandButtonEventMulticaster(this);
                // This depends on ocx already being set by AttachInterfaces, because the cookie
                // connects to the object held in ocx.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkCommandButtonEvents));
            }
            catch (Exception) {
            }
        }

        /// <summary>
        /// Disconnects the sink through the cookie. If the cookie was never created, the resulting
        /// exception is caught here as well.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (Exception) {
            }
        }

        /// <summary>
        /// GetOcx returns the hosted COM object, and the cast obtains the interface that all the
        /// properties use. If the cast throws, the exception is discarded and ocx stays null.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkCommandButton)(this.GetOcx()));
            }
            catch (Exception) {
            }
        }

        /// <summary>
        /// Each Raise method is internal and is called from the multicaster. With no subscribers it
        /// does nothing; otherwise it calls every subscribed delegate in the order they were added,
        /// all with the same sender and argument object.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, EventArgs e) {
            if ((this.onClickHandler != null)) {
                this.onClickHandler(sender, e);
            }
        }

        internal void RaiseOnDoubleClickEvent(object sender, EventArgs e) {
            if ((this.onDoubleClickHandler != null)) {
                this.onDoubleClickHandler(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, OlkCommandButtonEvents_MouseDownEvent e) {
            if ((this.onMouseDownHandler != null)) {
                this.onMouseDownHandler(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, OlkCommandButtonEvents_MouseMoveEvent e) {
            if ((this.onMouseMoveHandler != null)) {
                this.onMouseMoveHandler(sender, e);
            }
        }

        internal void RaiseOnMouseUpEvent(object sender, OlkCommandButtonEvents_MouseUpEvent e) {
            if ((this.onMouseUpHandler != null)) {
                this.onMouseUpHandler(sender, e);
            }
        }

        internal void RaiseOnEnterEvent(object sender, EventArgs e) {
            if ((this.onEnterHandler != null)) {
                this.onEnterHandler(sender, e);
            }
        }

        /// <summary>
        /// Every handler gets the same ExitEvent object, so a handler sees any cancel value set by
        /// an earlier one; for example, if cancel arrives false and the first handler sets it to
        /// true, a second handler reads true and may set it back to false.
        /// </summary>
        internal void RaiseOnExit(object sender, OlkCommandButtonEvents_ExitEvent e) {
            if ((this.onExitHandler != null)) {
                this.onExitHandler(sender, e);
            }
        }

        internal void RaiseOnKeyDownEvent(object sender, OlkCommandButtonEvents_KeyDownEvent e) {
            if ((this.onKeyDownHandler != null)) {
                this.onKeyDownHandler(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, OlkCommandButtonEvents_KeyPressEvent e) {
            if ((this.onKeyPressHandler != null)) {
                this.onKeyPressHandler(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, OlkCommandButtonEvents_KeyUpEvent e) {
            if ((this.onKeyUpHandler != null)) {
                this.onKeyUpHandler(sender, e);
            }
        }

        internal void RaiseOnAfterUpdate(object sender, EventArgs e) {
            if ((this.onAfterUpdateHandler != null)) {
                this.onAfterUpdateHandler(sender, e);
            }
        }

        /// <summary>
        /// Cancel is shared across handlers in the same way as in RaiseOnExit.
        /// </summary>
        internal void RaiseOnBeforeUpdate(object sender, OlkCommandButtonEvents_BeforeUpdateEvent e) {
            if ((this.onBeforeUpdateHandler != null)) {
                this.onBeforeUpdateHandler(sender, e);
            }
        }
    }
}
