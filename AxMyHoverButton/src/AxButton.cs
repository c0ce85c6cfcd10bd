/*
 * Hosts a COM ActiveX hover button inside Windows Forms by deriving from AxHost and forwarding to
 * the control's _Button interface. AxHost drives the lifetime through three overrides:
 * AttachInterfaces stores the control's interface in ocx, CreateSink uses ocx to connect an
 * AxButtonEventMulticaster to the control's __Button events, and DetachSink disconnects that
 * connection through the saved cookie. Every property and both public methods check ocx first and
 * then pass values through, converting pictures, fonts and colours between OLE and System.Drawing
 * types with AxHost's static helpers. Incoming events go from the control to the multicaster, then
 * to a Raise method, then to the delegates collected by the matching public event's add and remove
 * accessors.
 */
namespace AxMyHoverButton
{
    using MyHoverButton;
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using VBRUN;

    /// <summary>
    /// Windows Forms wrapper that hosts the ActiveX control with this CLSID; the same GUID is
    /// passed to the base constructor and both must match.
    /// </summary>
    [DefaultEvent("ClickEvent"), AxHost.Clsid("{bb580800-dbd2-11d3-87c1-4c980cc10374}"), DesignTimeVisible(true)]
    public class AxButton : AxHost
    {
        /// <summary>
        /// The *Handlers fields hold the subscriber lists for the public events, one per event;
        /// null means no subscriber.
        /// </summary>
        private EventHandler clickHandlers;
        /// <summary>
        /// Set only by AttachInterfaces; stays null until the control is created, or if the cast
        /// fails, and every member below throws while it is null.
        /// </summary>
        private _Button ocx;
        /// <summary>
        /// The key and mouse handler fields use delegate types specific to each event, so
        /// subscribers receive the event-argument objects the multicaster builds rather than a
        /// plain EventArgs.
        /// </summary>
        private __Button_KeyDownEventHandler keyDownHandlers;
        private __Button_KeyPressEventHandler keyPressHandlers;
        private __Button_KeyUpEventHandler keyUpHandlers;
        /// <summary>
        /// Kept so DetachSink can disconnect the same connection point that CreateSink opened.
        /// </summary>
        private ConnectionPointCookie cookie;
        /// <summary>
        /// Created in CreateSink with a reference back to this wrapper and handed to the connection
        /// point as the sink object. The control's events reach the Raise methods only through it.
        /// </summary>
        private AxButtonEventMulticaster eventMulticaster;
        private __Button_MouseDownEventHandler mouseDownHandlers;
        private __Button_MouseMoveEventHandler mouseMoveHandlers;
        private __Button_MouseUpEventHandler mouseUpHandlers;

        /// <summary>
        /// ocx is still null when this constructor returns, so no property or method of the control
        /// can be used until AxHost has called AttachInterfaces.
        /// </summary>
        public AxButton() : base("bb580800-dbd2-11d3-87c1-4c980cc10374")
        {
            // Lets the designer's About box route through AboutBox, which calls into the control.
            base.SetAboutBoxDelegate(new AboutBoxDelegate(this.AboutBox));
        }

        /// <summary>
        /// Public and virtual, and also the target of the AboutBoxDelegate registered in the
        /// constructor, so the designer and user code reach the control through the same path.
        /// </summary>
        public virtual void AboutBox()
        {
            // Before the underlying control exists there is nothing to call, so this reports the
            // invalid state instead of a null reference.
            if (this.ocx == null)
            {
                throw new InvalidActiveXStateException("AboutBox", ActiveXInvokeKind.MethodInvoke);
            }
            // Delegates entirely to the control; any dialog or error comes from the control
            // itself.
            this.ocx.AboutBox();
        }

        /// <summary>
        /// AxHost calls this override to let the wrapper fetch the control's interface. GetOcx
        /// returns the underlying COM object, and the cast to _Button gives the typed access that
        /// every property and method below relies on.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // A failed cast is swallowed, leaving ocx null; later calls then throw
                // InvalidActiveXStateException rather than failing here.
                this.ocx = (_Button) base.GetOcx();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// AxHost override that connects the event sink. It uses the same __Button interface type
        /// that the multicaster implements, and DetachSink undoes it by disconnecting the stored
        /// cookie.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                // The multicaster receives the control's outgoing events and forwards them to this
                // wrapper's Raise methods.
                this.eventMulticaster = new AxButtonEventMulticaster(this);
                // Depends on ocx already being attached; if it is null or the connection fails,
                // the exception is swallowed and no events arrive.
                this.cookie = new ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(__Button));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// After the cookie disconnects, the control no longer calls into the multicaster. The
        /// cookie field is not cleared here, and CreateSink replaces it the next time it runs.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // Throws if CreateSink never set the cookie; the catch keeps teardown going in
                // that case.
                this.cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Raise methods are called by the multicaster; with no subscribers the event is dropped.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, EventArgs e)
        {
            // Needed because the field is null whenever nobody has subscribed; calling through a
            // null delegate would throw a NullReferenceException.
            if (this.clickHandlers != null)
            {
                // A multicast delegate calls its handlers in subscription order. If one handler
                // throws, the remaining handlers are skipped and the exception propagates back
                // into the multicaster that called this method.
                this.clickHandlers(sender, e);
            }
        }

        /// <summary>
        /// Handlers may change fields of e; the multicaster copies them back to the control's
        /// by-ref arguments.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, __Button_KeyDownEvent e)
        {
            if (this.keyDownHandlers != null)
            {
                // With several KeyDown subscribers, each handler sees the changes made by the ones
                // before it, because they all receive the same e instance.
                this.keyDownHandlers(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, __Button_KeyPressEvent e)
        {
            if (this.keyPressHandlers != null)
            {
                // Same pattern as RaiseOnKeyDownEvent, but with the argument type for the KeyPress
                // event.
                this.keyPressHandlers(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, __Button_KeyUpEvent e)
        {
            if (this.keyUpHandlers != null)
            {
                this.keyUpHandlers(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, __Button_MouseDownEvent e)
        {
            if (this.mouseDownHandlers != null)
            {
                // Mouse events follow the same delivery path as key events; the position and
                // button data are whatever the multicaster placed in e.
                this.mouseDownHandlers(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, __Button_MouseMoveEvent e)
        {
            if (this.mouseMoveHandlers != null)
            {
                // This runs once for each move notification the control sends, so slow handlers
                // here are paid on every mouse movement over the control.
                this.mouseMoveHandlers(sender, e);
            }
        }

        internal void RaiseOnMouseUpEvent(object sender, __Button_MouseUpEvent e)
        {
            if (this.mouseUpHandlers != null)
            {
                this.mouseUpHandlers(sender, e);
            }
        }

        /// <summary>
        /// Hidden from designer serialization because the value lives inside the control, which
        /// persists its own state.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027078), ComAliasName("stdole.StdPicture")]
        public virtual Image DisabledPicture
        {
            get
            {
                if (this.ocx == null)
                {
                    // ActiveXInvokeKind.PropertyGet tells the exception which kind of access
                    // failed, so its message identifies both the member and whether it was a get
                    // or a set.
                    throw new InvalidActiveXStateException("DisabledPicture", ActiveXInvokeKind.PropertyGet);
                }
                // Converts the control's OLE picture to a managed Image on every read, so each get
                // returns a new conversion.
                return GetPictureFromIPicture(this.ocx.DisabledPicture);
            }
            // Assigning a picture converts it into a new OLE picture each time; the wrapper keeps
            // no copy of the Image it was given.
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DisabledPicture", ActiveXInvokeKind.PropertySet);
                }
                // The converted OLE picture is cast to StdPicture because that is the type the
                // control's property takes.
                this.ocx.DisabledPicture = (stdole.StdPicture) GetIPictureFromPicture(value);
            }
        }

        /// <summary>
        /// A plain string passed to and from the control without conversion, unlike the picture and
        /// colour properties. DispId is the member's dispatch id on the control's interface.
        /// </summary>
        [DispId(1745027073), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string DownCaption
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DownCaption", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DownCaption;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DownCaption", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DownCaption = value;
            }
        }

        /// <summary>
        /// Uses the same two-way picture conversion as DisabledPicture, with the same rules: a
        /// fresh Image on each get, and a cast to StdPicture on each set.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027077), ComAliasName("stdole.StdPicture")]
        public virtual Image DownPicture
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DownPicture", ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(this.ocx.DownPicture);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DownPicture", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DownPicture = (stdole.StdPicture) GetIPictureFromPicture(value);
            }
        }

        /// <summary>
        /// ComAliasName records that the COM side types this value as an unsigned 32-bit OLE
        /// colour, while the wrapper exposes it as System.Drawing.Color.
        /// </summary>
        [DispId(1745027084), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32")]
        public virtual Color DownBackColor
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DownBackColor", ActiveXInvokeKind.PropertyGet);
                }
                // The control stores colours as OLE colour values; this converts them in both
                // directions.
                return GetColorFromOleColor(this.ocx.DownBackColor);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DownBackColor", ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor turns the managed Color into the numeric OLE colour that
                // the control's property stores.
                this.ocx.DownBackColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Forwarded unchanged like DownCaption. DownCaption and HoverCaption are separate
        /// properties on the control with their own dispatch ids.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027072)]
        public virtual string Caption
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Caption", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Caption;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Caption", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Caption = value;
            }
        }

        /// <summary>
        /// Raised when the control reports a click; sender is the wrapper, not the control.
        /// </summary>
        public event EventHandler ClickEvent
        {
            // Synchronized accessors lock on the instance so concurrent subscribe and unsubscribe
            // do not lose handlers.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine returns the other operand when one side is null. The first add
                // simply stores value, adding A and then B gives a list that runs A then B, and
                // adding null changes nothing. The cast is needed because Combine returns a plain
                // Delegate.
                this.clickHandlers = (EventHandler) Delegate.Combine(this.clickHandlers, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove drops the last occurrence of value. Removing the only handler
                // yields null, which puts RaiseOnClickEvent back on its no-subscriber path, and
                // removing a handler that was never added leaves the list as it was.
                this.clickHandlers = (EventHandler) Delegate.Remove(this.clickHandlers, value);
            }
        }

        /// <summary>
        /// Prefixed with Ctl so it does not clash with the BackColor that Control already defines;
        /// CtlEnabled and CtlFont follow the same rule.
        /// </summary>
        [DispId(1745027083), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32")]
        public virtual Color CtlBackColor
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlBackColor", ActiveXInvokeKind.PropertyGet);
                }
                // Reads the control's own BackColor; only the wrapper's name carries the Ctl
                // prefix, while the interface member does not.
                return GetColorFromOleColor(this.ocx.BackColor);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlBackColor", ActiveXInvokeKind.PropertySet);
                }
                // Writes the control's BackColor through ocx, not the BackColor that Control
                // defines for the hosting window.
                this.ocx.BackColor = GetOleColorFromColor(value);
            }
        }

        [DispId(1745027082), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CtlEnabled
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlEnabled", ActiveXInvokeKind.PropertyGet);
                }
                // Reads the control's own Enabled through ocx; nothing here reads or writes the
                // inherited Control.Enabled.
                return this.ocx.Enabled;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlEnabled", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Enabled = value;
            }
        }

        [DispId(1745027081), ComAliasName("stdole.StdFont"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Font CtlFont
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlFont", ActiveXInvokeKind.PropertyGet);
                }
                // GetFontFromIFont builds a System.Drawing.Font from the control's OLE font, so
                // each read returns a new Font object.
                return GetFontFromIFont(this.ocx.Font);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlFont", ActiveXInvokeKind.PropertySet);
                }
                // The converted font is cast to StdFont, the type the control's Font property
                // takes, in the same way the picture setters cast to StdPicture.
                this.ocx.Font = (stdole.StdFont) GetIFontFromFont(value);
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("stdole.StdPicture"), DispId(1745027080)]
        public virtual Image Picture
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Picture", ActiveXInvokeKind.PropertyGet);
                }
                // The main picture uses the same OLE conversion as the down, hover and disabled
                // pictures.
                return GetPictureFromIPicture(this.ocx.Picture);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Picture", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Picture = (stdole.StdPicture) GetIPictureFromPicture(value);
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027074)]
        public virtual string HoverCaption
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("HoverCaption", ActiveXInvokeKind.PropertyGet);
                }
                // Returned exactly as the control holds it; the wrapper applies no defaulting or
                // trimming.
                return this.ocx.HoverCaption;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("HoverCaption", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HoverCaption = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027085), ComAliasName("System.UInt32")]
        public virtual Color HoverBackColor
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("HoverBackColor", ActiveXInvokeKind.PropertyGet);
                }
                // Converted from the control's OLE colour value just like DownBackColor and
                // CtlBackColor.
                return GetColorFromOleColor(this.ocx.HoverBackColor);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("HoverBackColor", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HoverBackColor = GetOleColorFromColor(value);
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027079), ComAliasName("stdole.StdPicture")]
        public virtual Image HoverPicture
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("HoverPicture", ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(this.ocx.HoverPicture);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("HoverPicture", ActiveXInvokeKind.PropertySet);
                }
                // Goes through the same GetIPictureFromPicture conversion and StdPicture cast as
                // the other picture setters.
                this.ocx.HoverPicture = (stdole.StdPicture) GetIPictureFromPicture(value);
            }
        }

        [ComAliasName("stdole.StdPicture"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1745027075)]
        public virtual Image MouseIcon
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MouseIcon", ActiveXInvokeKind.PropertyGet);
                }
                // Even though this is an icon for the pointer, it travels through the picture
                // conversion and is exposed as an Image, not as a Cursor.
                return GetPictureFromIPicture(this.ocx.MouseIcon);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MouseIcon", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MouseIcon = (stdole.StdPicture) GetIPictureFromPicture(value);
            }
        }

        /// <summary>
        /// The VBRUN enumeration is exposed directly, so values pass through in both directions
        /// with no conversion.
        /// </summary>
        [DispId(1745027076), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MousePointerConstants MousePointer
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MousePointer", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MousePointer;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MousePointer", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MousePointer = value;
            }
        }

        /// <summary>
        /// Uses the same synchronized Combine and Remove pattern as ClickEvent, with the
        /// event-specific delegate type in the cast.
        /// </summary>
        public event __Button_KeyDownEventHandler KeyDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.keyDownHandlers = (__Button_KeyDownEventHandler) Delegate.Combine(this.keyDownHandlers, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.keyDownHandlers = (__Button_KeyDownEventHandler) Delegate.Remove(this.keyDownHandlers, value);
            }
        }

        public event __Button_KeyPressEventHandler KeyPressEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.keyPressHandlers = (__Button_KeyPressEventHandler) Delegate.Combine(this.keyPressHandlers, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.keyPressHandlers = (__Button_KeyPressEventHandler) Delegate.Remove(this.keyPressHandlers, value);
            }
        }

        public event __Button_KeyUpEventHandler KeyUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.keyUpHandlers = (__Button_KeyUpEventHandler) Delegate.Combine(this.keyUpHandlers, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.keyUpHandlers = (__Button_KeyUpEventHandler) Delegate.Remove(this.keyUpHandlers, value);
            }
        }

        /// <summary>
        /// Each mouse event keeps its own handler field, so subscribing to one mouse event never
        /// causes another one's handlers to run.
        /// </summary>
        public event __Button_MouseDownEventHandler MouseDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.mouseDownHandlers = (__Button_MouseDownEventHandler) Delegate.Combine(this.mouseDownHandlers, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.mouseDownHandlers = (__Button_MouseDownEventHandler) Delegate.Remove(this.mouseDownHandlers, value);
            }
        }

        public event __Button_MouseMoveEventHandler MouseMoveEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.mouseMoveHandlers = (__Button_MouseMoveEventHandler) Delegate.Combine(this.mouseMoveHandlers, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.mouseMoveHandlers = (__Button_MouseMoveEventHandler) Delegate.Remove(this.mouseMoveHandlers, value);
            }
        }

        /// <summary>
        /// Like the other events, this delivers nothing unless CreateSink managed to connect the
        /// multicaster to the control.
        /// </summary>
        public event __Button_MouseUpEventHandler MouseUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.mouseUpHandlers = (__Button_MouseUpEventHandler) Delegate.Combine(this.mouseUpHandlers, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.mouseUpHandlers = (__Button_MouseUpEventHandler) Delegate.Remove(this.mouseUpHandlers, value);
            }
        }

        /// <summary>
        /// Passes straight through to the control and returns whatever it returns.
        /// </summary>
        public virtual object StopHover()
        {
            // Typed as object because the control's StopHover returns that type; the wrapper does
            // not interpret the result.
            if (this.ocx == null)
            {
                throw new InvalidActiveXStateException("StopHover", ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StopHover();
        }
    }
}
