/*
 * Wraps an ActiveX document-site control in a Windows Forms AxHost so it can sit on a form, and
 * exposes two of its sbyte properties. AxHost calls AttachInterfaces once the underlying control
 * exists, and that call fills ocx. Until then the property accessors throw
 * InvalidActiveXStateException; after that they forward straight to ocx. CreateSink hooks a
 * multicaster to the control's event connection point and keeps the cookie, which DetachSink later
 * uses to disconnect.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
    using Microsoft.Office.Interop.Outlook;
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    [AxHost.ClsidAttribute("{0006f024-0000-0000-c000-000000000046}"), DesignTimeVisible(true)]
    public class Ax_DocSiteControl : AxHost
    {
        /// <summary>
        /// Typed handle to the live ActiveX object. It is null until AttachInterfaces succeeds, and
        /// it stays null if the cast fails, because that exception is swallowed.
        /// </summary>
        private _DDocSiteControl ocx;
        private Ax_DocSiteControlEventMulticaster eventMulticaster;
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// The base constructor receives the same class id as the attribute above, so AxHost
        /// creates that ActiveX class.
        /// </summary>
        public Ax_DocSiteControl() : base("0006f024-0000-0000-c000-000000000046")
        {
        }

        [DispId(-2147356664), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual sbyte ReadOnly
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ReadOnly", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ReadOnly;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ReadOnly", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ReadOnly = value;
            }
        }

        [DispId(0xfbe3), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual sbyte SuppressAttachments
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SuppressAttachments", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.SuppressAttachments;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SuppressAttachments", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.SuppressAttachments = value;
            }
        }

        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new Ax_DocSiteControlEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Microsoft.Office.Interop.Outlook._DDocSiteControlEvents));
            }
            catch (Exception)
            {
            }
        }

        protected override void DetachSink()
        {
            try
            {
                // If CreateSink failed, cookie is null, and the exception that follows is caught
                // here as well.
                this.cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = (_DDocSiteControl)this.GetOcx();
            }
            catch (Exception)
            {
            }
        }
    }
}
