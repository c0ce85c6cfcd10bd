/*
 * Hosts a COM time zone control in a Windows Forms window and re-exposes its native notifications
 * as .NET events. AttachInterfaces stores the control's interface in ocx. CreateSink then wraps
 * this host in an event multicaster and connects it to the control's OlkTimeZoneControlEvents
 * connection point, keeping the cookie so DetachSink can disconnect it. When the control fires,
 * the multicaster calls an internal Raise method here, which invokes the matching public event if
 * anyone subscribed. Argument objects for ref parameters are shared with handlers, so values they
 * change can flow back to the control.
 */
namespace AxMicrosoft.Office.Interop.Outlook {
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    
    /// <summary>
    /// Windows Forms host for Outlook's time zone form control, a drop-down edit field like
    /// AxOlkTimeControl. Its events come in through AxOlkTimeZoneControlEventMulticaster.
    /// </summary>
    [DesignTimeVisible(true)]
    [AxHost.ClsidAttribute("{00000000-0000-0000-0000-000000000000}")]
    public class AxOlkTimeZoneControl : AxHost {
        
        /// <summary>
        /// Null until AttachInterfaces succeeds; CreateSink connects the multicaster to it.
        /// </summary>
        private Microsoft.Office.Interop.Outlook._OlkTimeZoneControl ocx;
        
        /// <summary>
        /// Holding the sink in a field keeps a managed reference to it for as long as it is
        /// connected.
        /// </summary>
        private AxOlkTimeZoneControlEventMulticaster eventMulticaster;
        
        /// <summary>
        /// DetachSink needs this to disconnect; it stays null if connecting in CreateSink throws.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// No file of this project gives this control's CLSID, so the empty one stands in the attribute
        /// and here; put the control's own CLSID in both before hosting it on Windows.
        /// </summary>
        public AxOlkTimeZoneControl() : 
                base("00000000-0000-0000-0000-000000000000") {
        }
        
        /// <summary>
        /// Control already declares Click, DoubleClick, MouseDown, MouseMove, MouseUp, Enter,
        /// KeyDown, KeyPress and KeyUp, so these events carry an Event suffix; Exit, Change and the
        /// update events have no such inherited member.
        /// </summary>
        public event System.EventHandler ClickEvent;
        
        public event System.EventHandler DoubleClickEvent;
        
        public event OlkTimeZoneControlEvents_MouseDownEventHandler MouseDownEvent;
        
        public event OlkTimeZoneControlEvents_MouseMoveEventHandler MouseMoveEvent;
        
        public event OlkTimeZoneControlEvents_MouseUpEventHandler MouseUpEvent;
        
        public event System.EventHandler EnterEvent;
        
        /// <summary>
        /// The multicaster copies the cancel value that handlers leave on the args back to the
        /// control.
        /// </summary>
        public event OlkTimeZoneControlEvents_ExitEventHandler Exit;
        
        public event OlkTimeZoneControlEvents_KeyDownEventHandler KeyDownEvent;
        
        public event OlkTimeZoneControlEvents_KeyPressEventHandler KeyPressEvent;
        
        public event OlkTimeZoneControlEvents_KeyUpEventHandler KeyUpEvent;
        
        public event System.EventHandler Change;
        
        public event System.EventHandler DropButtonClick;
        
        public event System.EventHandler AfterUpdate;
        
        public event OlkTimeZoneControlEvents_BeforeUpdateEventHandler BeforeUpdate;
        
        /// <summary>
        /// This depends on ocx already being set by AttachInterfaces; if either step throws, the
        /// exception is absorbed and eventMulticaster or cookie stays unset with no error reported.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxOlkTimeZoneControlEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkTimeZoneControlEvents));
            }
            catch (System.Exception) {
            }
        }
        
        protected override void DetachSink() {
            try {
                // If cookie was never set, this throws and the catch absorbs it, so detaching
                // after a failed connection has no effect.
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                // If the object from GetOcx does not implement _OlkTimeZoneControl, the cast
                // throws and ocx stays null. CreateSink's connection attempt then fails and is
                // absorbed as well.
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkTimeZoneControl)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Each Raise method is called by the multicaster. With no subscribers the notification is
        /// dropped, and sender is whatever the caller passes, which the multicaster sets to this
        /// host.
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
        
        internal void RaiseOnMouseDownEvent(object sender, OlkTimeZoneControlEvents_MouseDownEvent e) {
            if ((this.MouseDownEvent != null)) {
                this.MouseDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseMoveEvent(object sender, OlkTimeZoneControlEvents_MouseMoveEvent e) {
            if ((this.MouseMoveEvent != null)) {
                this.MouseMoveEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseUpEvent(object sender, OlkTimeZoneControlEvents_MouseUpEvent e) {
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
        /// Handlers may change e, and the multicaster reads it after this returns.
        /// </summary>
        internal void RaiseOnExit(object sender, OlkTimeZoneControlEvents_ExitEvent e) {
            if ((this.Exit != null)) {
                this.Exit(sender, e);
            }
        }
        
        /// <summary>
        /// Any keyCode a handler writes on e is read back by the multicaster after this call.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, OlkTimeZoneControlEvents_KeyDownEvent e) {
            if ((this.KeyDownEvent != null)) {
                this.KeyDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyPressEvent(object sender, OlkTimeZoneControlEvents_KeyPressEvent e) {
            if ((this.KeyPressEvent != null)) {
                this.KeyPressEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyUpEvent(object sender, OlkTimeZoneControlEvents_KeyUpEvent e) {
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
        
        /// <summary>
        /// Handlers run in subscription order on one shared args object, so the last handler to
        /// write cancel decides the outcome.
        /// </summary>
        internal void RaiseOnBeforeUpdate(object sender, OlkTimeZoneControlEvents_BeforeUpdateEvent e) {
            if ((this.BeforeUpdate != null)) {
                this.BeforeUpdate(sender, e);
            }
        }
    }
}
