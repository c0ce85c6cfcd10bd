/*
 * Hosts an ActiveX recipient control in Windows Forms through AxHost and forwards its enabled,
 * read-only, font, colour and special-effect properties. AttachInterfaces fills ocx after AxHost
 * creates the control. Until then the plain pass-through properties throw
 * InvalidActiveXStateException, while the colour overrides fall back to values kept by the base
 * Control. CreateSink connects a multicaster to the control's event interface and stores the
 * cookie that DetachSink uses to disconnect.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    [DesignTimeVisible(true)]
    [AxHost.ClsidAttribute("{0006f023-0000-0000-c000-000000000046}")]
    public class Ax_RecipientControl : AxHost
    {
        /// <summary>
        /// Null until AttachInterfaces casts GetOcx successfully. A failed cast is swallowed, which
        /// leaves every forwarding accessor on its not-created path.
        /// </summary>
        private Microsoft.Office.Interop.Outlook._DRecipientControl ocx;
        private Ax_RecipientControlEventMulticaster eventMulticaster;
        private AxHost.ConnectionPointCookie cookie;

        public Ax_RecipientControl() : base("0006f023-0000-0000-c000-000000000046")
        {
        }

        /// <summary>
        /// Control already defines a bool Enabled, so the ActiveX sbyte Enabled appears under this
        /// separate name and leaves the inherited one untouched.
        /// </summary>
        [DispId(-514), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual sbyte CtlEnabled
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Enabled;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Enabled = value;
            }
        }

        [DispId(-501), ComAliasName("System.Int32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(true)]
        public override Color BackColor
        {
            get
            {
                // The control is queried only when PropsValid also holds; otherwise the colour
                // last stored on the base Control is returned.
                if ((ocx != null) && PropsValid())
                {
                    // The control reports an OLE colour as int, and it is reinterpreted as uint
                    // before conversion; for example, 255 becomes Color.Red.
                    return AxHost.GetColorFromOleColor((uint)ocx.BackColor);
                }
                return base.BackColor;
            }
            set
            {
                // Storing the value in the base first keeps the colour even while ocx is still
                // null, so the getter can return it later.
                base.BackColor = value;
                if (ocx != null)
                {
                    // The conversion runs the other way here: Color.Red becomes OLE value 255
                    // before the cast to int.
                    ocx.BackColor = (int)AxHost.GetOleColorFromColor(value);
                }
            }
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

        /// <summary>
        /// Typed as object, so this wrapper hands the font to and from the control unconverted; the
        /// inherited Control.Font is separate.
        /// </summary>
        [DispId(-512), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual object CtlFont
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Font;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Font = value;
            }
        }

        [DispId(-513), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(true), ComAliasName("System.Int32")]
        public override Color ForeColor
        {
            get
            {
                if ((ocx != null) && PropsValid())
                {
                    return AxHost.GetColorFromOleColor((uint)ocx.ForeColor);
                }
                return base.ForeColor;
            }
            set
            {
                // Same order as BackColor: the base keeps the value before it is pushed to the
                // control, if one exists.
                base.ForeColor = value;
                if (ocx != null)
                {
                    ocx.ForeColor = (int)AxHost.GetOleColorFromColor(value);
                }
            }
        }

        /// <summary>
        /// The int is forwarded unchanged, with no range check in this wrapper.
        /// </summary>
        [DispId(12), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int SpecialEffect
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SpecialEffect", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.SpecialEffect;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SpecialEffect", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.SpecialEffect = value;
            }
        }

        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new Ax_RecipientControlEventMulticaster(this);
                // The typeof argument selects which connection point on the control receives the
                // multicaster as its sink.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Microsoft.Office.Interop.Outlook._DRecipientControlEvents));
            }
            catch (Exception)
            {
            }
        }

        protected override void DetachSink()
        {
            try
            {
                // A null cookie left by a failed CreateSink makes this throw, and the catch
                // absorbs that too.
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
                this.ocx = (Microsoft.Office.Interop.Outlook._DRecipientControl)this.GetOcx();
            }
            catch (Exception)
            {
            }
        }
    }
}
