/*
 * Hosts the text box control in Windows Forms and forwards its events to managed subscribers.
 * AttachInterfaces stores the control's interface in ocx, and CreateSink connects a new
 * multicaster to that object's event connection point using ocx, so it depends on ocx having been
 * set first. Incoming events reach the internal Raise methods, each of which invokes its public
 * event only when someone has subscribed. DetachSink ends the connection through the stored
 * cookie.
 */
namespace AxMicrosoft.Office.Interop.Outlook {
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    
    /// <summary>
    /// Windows Forms host for Outlook's text box form control. Its events come in through
    /// AxOlkTextBoxEventMulticaster, which calls the Raise methods below.
    /// </summary>
    [DesignTimeVisible(true)]
    [AxHost.ClsidAttribute("{00000000-0000-0000-0000-000000000000}")]
    public class AxOlkTextBox : AxHost {
        
        /// <summary>
        /// Null until AttachInterfaces succeeds; CreateSink connects the multicaster to it.
        /// </summary>
        private Microsoft.Office.Interop.Outlook._OlkTextBox ocx;
        
        /// <summary>
        /// Held in a field so the sink object stays reachable for as long as the connection lasts.
        /// </summary>
        private AxOlkTextBoxEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Stays null if CreateSink fails, in which case DetachSink's call on it throws and is
        /// swallowed.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// No file of this project gives this control's CLSID, so the empty one stands in the attribute
        /// and here; put the control's own CLSID in both before hosting it on Windows.
        /// </summary>
        public AxOlkTextBox() : 
                base("00000000-0000-0000-0000-000000000000") {
        }
        
        /// <summary>
        /// The Event suffix keeps these apart from Control's own Click, DoubleClick, Enter, mouse
        /// and key events, which this class leaves unhidden. Exit, Change, AfterUpdate and
        /// BeforeUpdate have no such clash and keep their plain names.
        /// </summary>
        public event System.EventHandler ClickEvent;
        
        public event System.EventHandler DoubleClickEvent;
        
        public event OlkTextBoxEvents_MouseDownEventHandler MouseDownEvent;
        
        public event OlkTextBoxEvents_MouseMoveEventHandler MouseMoveEvent;
        
        public event OlkTextBoxEvents_MouseUpEventHandler MouseUpEvent;
        
        public event System.EventHandler EnterEvent;
        
        public event OlkTextBoxEvents_ExitEventHandler Exit;
        
        public event OlkTextBoxEvents_KeyDownEventHandler KeyDownEvent;
        
        public event OlkTextBoxEvents_KeyPressEventHandler KeyPressEvent;
        
        public event OlkTextBoxEvents_KeyUpEventHandler KeyUpEvent;
        
        public event System.EventHandler Change;
        
        public event System.EventHandler AfterUpdate;
        
        public event OlkTextBoxEvents_BeforeUpdateEventHandler BeforeUpdate;
        
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxOlkTextBoxEventMulticaster(this);
                // If ocx is null or the connection fails, the exception is swallowed, the cookie
                // stays null and none of the events above is ever raised.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkTextBoxEvents));
            }
            catch (System.Exception) {
            }
        }
        
        protected override void DetachSink() {
            try {
                // Errors are ignored, so teardown continues even when no connection was made.
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                // On a failed cast or GetOcx call ocx stays null, and CreateSink then passes that
                // null on.
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkTextBox)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// The null check skips raising when there are no subscribers, since invoking a null
        /// delegate would throw. The sender and arguments are passed through unchanged.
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
        
        /// <summary>
        /// Mouse arguments reach handlers exactly as given, with no coordinate conversion here.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, OlkTextBoxEvents_MouseDownEvent e) {
            if ((this.MouseDownEvent != null)) {
                this.MouseDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseMoveEvent(object sender, OlkTextBoxEvents_MouseMoveEvent e) {
            if ((this.MouseMoveEvent != null)) {
                this.MouseMoveEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseUpEvent(object sender, OlkTextBoxEvents_MouseUpEvent e) {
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
        /// Every Exit handler receives the same e object, so a cancel value set by one handler is
        /// what later handlers see and what the caller reads after this returns.
        /// </summary>
        internal void RaiseOnExit(object sender, OlkTextBoxEvents_ExitEvent e) {
            if ((this.Exit != null)) {
                this.Exit(sender, e);
            }
        }
        
        /// <summary>
        /// Handlers can overwrite e.keyCode. The change is visible to the caller once this method
        /// returns.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, OlkTextBoxEvents_KeyDownEvent e) {
            if ((this.KeyDownEvent != null)) {
                this.KeyDownEvent(sender, e);
            }
        }
        
        /// <summary>
        /// A handler that changes e.keyAscii leaves the new value on e for the caller to read.
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, OlkTextBoxEvents_KeyPressEvent e) {
            if ((this.KeyPressEvent != null)) {
                this.KeyPressEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyUpEvent(object sender, OlkTextBoxEvents_KeyUpEvent e) {
            if ((this.KeyUpEvent != null)) {
                this.KeyUpEvent(sender, e);
            }
        }
        
        internal void RaiseOnChange(object sender, System.EventArgs e) {
            if ((this.Change != null)) {
                this.Change(sender, e);
            }
        }
        
        internal void RaiseOnAfterUpdate(object sender, System.EventArgs e) {
            if ((this.AfterUpdate != null)) {
                this.AfterUpdate(sender, e);
            }
        }
        
        /// <summary>
        /// As with Exit, the caller reads e.cancel after all handlers have run, so the last handler
        /// to set it decides the result.
        /// </summary>
        internal void RaiseOnBeforeUpdate(object sender, OlkTextBoxEvents_BeforeUpdateEvent e) {
            if ((this.BeforeUpdate != null)) {
                this.BeforeUpdate(sender, e);
            }
        }
    }
}
