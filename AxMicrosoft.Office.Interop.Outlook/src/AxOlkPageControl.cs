/*
 * Hosts a COM control in a Windows Forms AxHost and exposes its Page property. After AxHost
 * creates the control, AttachInterfaces casts it to _OlkPageControl and stores it in ocx, and Page
 * reads and writes through that reference. CreateSink connects an AxOlkPageControlEventMulticaster
 * to the control's OlkPageControlEvents connection point and keeps the cookie, which DetachSink
 * later disconnects. Exceptions in these three overrides are caught and dropped, so if the cast
 * fails, ocx stays null and Page throws.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    [AxHost.ClsidAttribute("{0006f055-0000-0000-c000-000000000046}")]
    [DesignTimeVisible(true)]
    public class AxOlkPageControl : AxHost {
        /// <summary>
        /// Null until AttachInterfaces succeeds, and Page checks it before each access.
        /// </summary>
        private Microsoft.Office.Interop.Outlook._OlkPageControl ocx;
        private AxOlkPageControlEventMulticaster eventMulticaster;
        /// <summary>
        /// Comes from the connection made in CreateSink. DetachSink needs it to disconnect.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        public AxOlkPageControl() : 
                base("0006f055-0000-0000-c000-000000000046") {
        }

        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispId(64465)]
        public virtual Microsoft.Office.Interop.Outlook.OlPageType Page {
            get {
                // With no live control, both the getter and the setter throw
                // InvalidActiveXStateException, naming the property and the kind of access.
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

        protected override void CreateSink() {
            try {
                eventMulticaster = new AxOlkPageControlEventMulticaster(this);
                // The sink must exist before the cookie is made, because the cookie connects that
                // object to the event interface.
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
    
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOlkPageControlEventMulticaster : Microsoft.Office.Interop.Outlook.OlkPageControlEvents {
        private AxOlkPageControl parent;
        public AxOlkPageControlEventMulticaster(AxOlkPageControl parent) {
                this.parent = parent;
        }
    }
}
