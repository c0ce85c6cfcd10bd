namespace AxMicrosoft.Office.Interop.Outlook {
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    /// <summary>
    /// Windows Forms host for Outlook's combo box form control: an edit field with a drop-down
    /// list. Its events come in through AxOlkComboBoxEventMulticaster.
    /// </summary>
    [DefaultProperty("Value")]
    [DesignTimeVisible(true)]
    [AxHost.ClsidAttribute("{00000000-0000-0000-0000-000000000000}")]
    public class AxOlkComboBox : AxHost {
        
        /// <summary>
        /// Null until AttachInterfaces succeeds; the members below that reach the control check it
        /// first and throw InvalidActiveXStateException while it is null.
        /// </summary>
        private Microsoft.Office.Interop.Outlook._OlkComboBox ocx;
        
        private AxOlkComboBoxEventMulticaster eventMulticaster;
        
        private AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// No file of this project gives this control's CLSID, so the empty one stands in the attribute
        /// and here; put the control's own CLSID in both before hosting it on Windows.
        /// </summary>
        public AxOlkComboBox() : 
                base("00000000-0000-0000-0000-000000000000") {
        }
        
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
        
        [DispId(-501)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [Browsable(true)]
        public override Color BackColor {
            get {
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    return AxHost.GetColorFromOleColor(this.ocx.BackColor);
                }
                return base.BackColor;
            }
            set {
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
        
        [DispId(-504)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlBorderStyle BorderStyle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderStyle = value;
            }
        }
        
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
            get {
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    return AxHost.GetFontFromIFont(this.ocx.Font);
                }
                return base.Font;
            }
        }
        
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
        
        [DispId(504)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Microsoft.Office.Interop.Outlook.OlMatchEntry MatchEntry {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MatchEntry", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MatchEntry;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MatchEntry", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MatchEntry = value;
            }
        }
        
        [DispId(-522)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image MouseIcon {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ((System.Drawing.Image)(AxHost.GetPictureFromIPicture(this.ocx.MouseIcon)));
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
        
        [DispId(611)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int TopIndex {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TopIndex", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TopIndex;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TopIndex", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TopIndex = value;
            }
        }
        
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
        
        [DispId(-526)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ListIndex {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ListIndex", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ListIndex;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ListIndex", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ListIndex = value;
            }
        }
        
        [DispId(-531)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ListCount {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ListCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ListCount;
            }
        }
        
        public event System.EventHandler ClickEvent;
        
        public event System.EventHandler DoubleClickEvent;
        
        public event OlkComboBoxEvents_MouseDownEventHandler MouseDownEvent;
        
        public event OlkComboBoxEvents_MouseMoveEventHandler MouseMoveEvent;
        
        public event OlkComboBoxEvents_MouseUpEventHandler MouseUpEvent;
        
        public event System.EventHandler EnterEvent;
        
        public event OlkComboBoxEvents_ExitEventHandler Exit;
        
        public event OlkComboBoxEvents_KeyDownEventHandler KeyDownEvent;
        
        public event OlkComboBoxEvents_KeyPressEventHandler KeyPressEvent;
        
        public event OlkComboBoxEvents_KeyUpEventHandler KeyUpEvent;
        
        public event System.EventHandler Change;
        
        public event System.EventHandler DropButtonClick;
        
        public event System.EventHandler AfterUpdate;
        
        public event OlkComboBoxEvents_BeforeUpdateEventHandler BeforeUpdate;
        
        public virtual void DropDown() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("DropDown", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DropDown();
        }
        
        public virtual void AddItem(string itemText, object index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("AddItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddItem(itemText, index);
        }
        
        public virtual void RemoveItem(int index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("RemoveItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RemoveItem(index);
        }
        
        public virtual void Clear() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Clear", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Clear();
        }
        
        public virtual string GetItem(int index) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetItem(index);
        }
        
        public virtual void SetItem(int index, string item) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("SetItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetItem(index, item);
        }
        
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxOlkComboBoxEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkComboBoxEvents));
            }
            catch (System.Exception) {
            }
        }
        
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((Microsoft.Office.Interop.Outlook._OlkComboBox)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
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
        
        internal void RaiseOnMouseDownEvent(object sender, OlkComboBoxEvents_MouseDownEvent e) {
            if ((this.MouseDownEvent != null)) {
                this.MouseDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseMoveEvent(object sender, OlkComboBoxEvents_MouseMoveEvent e) {
            if ((this.MouseMoveEvent != null)) {
                this.MouseMoveEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseUpEvent(object sender, OlkComboBoxEvents_MouseUpEvent e) {
            if ((this.MouseUpEvent != null)) {
                this.MouseUpEvent(sender, e);
            }
        }
        
        internal void RaiseOnEnterEvent(object sender, System.EventArgs e) {
            if ((this.EnterEvent != null)) {
                this.EnterEvent(sender, e);
            }
        }
        
        internal void RaiseOnExit(object sender, OlkComboBoxEvents_ExitEvent e) {
            if ((this.Exit != null)) {
                this.Exit(sender, e);
            }
        }
        
        internal void RaiseOnKeyDownEvent(object sender, OlkComboBoxEvents_KeyDownEvent e) {
            if ((this.KeyDownEvent != null)) {
                this.KeyDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyPressEvent(object sender, OlkComboBoxEvents_KeyPressEvent e) {
            if ((this.KeyPressEvent != null)) {
                this.KeyPressEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyUpEvent(object sender, OlkComboBoxEvents_KeyUpEvent e) {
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
        
        internal void RaiseOnBeforeUpdate(object sender, OlkComboBoxEvents_BeforeUpdateEvent e) {
            if ((this.BeforeUpdate != null)) {
                this.BeforeUpdate(sender, e);
            }
        }
    }
}
