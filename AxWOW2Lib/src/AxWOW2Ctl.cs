/*
 * Hosts an ActiveX control in Windows Forms by deriving from AxHost and forwarding each property
 * and method to the IWow2Ctl interface that AttachInterfaces stores in ocx. Calls go inward
 * through that one field, and each member checks it for null first. Events go the other way.
 * CreateSink connects an AxWOW2CtlEventMulticaster to the control's _DWow2CtlEvents source, the
 * multicaster calls the internal RaiseOn… methods, and those invoke the private delegates that
 * callers fill through the public events. CreateSink hands ocx to the connection cookie, so it
 * relies on AttachInterfaces having stored it first. DetachSink closes that connection at
 * teardown.
 */
namespace AxWOW2Lib
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using WOW2Lib;

    /// <summary>
    /// Wrapper that exposes the hosted ActiveX control to Windows Forms. The ClsidAttribute and the
    /// string passed to the base constructor must name the same class, or the designer and the
    /// runtime will create different controls. Until AttachInterfaces has stored the control's
    /// interface in ocx, every member except Enabled throws InvalidActiveXStateException.
    /// </summary>
    [DefaultProperty("CurrentHTML"), DesignTimeVisible(true), DefaultEvent("OnRaiseEvent"), ClsidAttribute("{1352e2a2-fb3b-4d57-b73e-935c92b5daa2}")]
    public class AxWOW2Ctl : AxHost
    {
        /// <summary>
        /// Null until AttachInterfaces succeeds, and it stays null if the cast there fails. Every
        /// property and method checks this field before it calls into the control.
        /// </summary>
        private IWow2Ctl ocx;
        /// <summary>
        /// Receives the COM events from the control and hands them back to this wrapper through the
        /// internal RaiseOn… methods below.
        /// </summary>
        private AxWOW2CtlEventMulticaster eventMulticaster;
        /// <summary>
        /// Connection to the control's _DWow2CtlEvents source. It is set only when CreateSink gets
        /// through without an exception, so it can still be null when DetachSink runs.
        /// </summary>
        private ConnectionPointCookie cookie;

        /// <summary>
        /// Each event below has a private backing delegate and a public add/remove pair.
        /// Subscribers go through the public event, and the RaiseOn… methods invoke the private
        /// delegate.
        /// </summary>
        private event _DWow2CtlEvents_OnRaiseEventEventHandler onRaiseEventHandler;
        /// <summary>
        /// Backs OnRaiseEvent2. It is null while no handler is attached and becomes null again
        /// after the last one is removed, which is the case RaiseOnOnRaiseEvent2 tests for before
        /// invoking it.
        /// </summary>
        private event _DWow2CtlEvents_OnRaiseEvent2EventHandler onRaiseEvent2Handler;
        /// <summary>
        /// OnChar, OnKeyDown and OnKeyUp each keep their own delegate, so a handler added to one of
        /// them never receives the other two notifications.
        /// </summary>
        private event _DWow2CtlEvents_OnCharEventHandler onCharHandler;
        private event _DWow2CtlEvents_OnKeyDownEventHandler onKeyDownHandler;
        private event _DWow2CtlEvents_OnKeyUpEventHandler onKeyUpHandler;
        /// <summary>
        /// Backs OnShowContextMenu. It is independent of the EnableContextMenu property:
        /// subscribing here does not change that property, and setting the property does not touch
        /// this list.
        /// </summary>
        private event _DWow2CtlEvents_OnShowContextMenuEventHandler onShowContextMenuHandler;
        /// <summary>
        /// Backs OnGetHostInfo. Every handler in this list receives the same event object instance,
        /// so a value one handler sets is already visible to the next handler in the list.
        /// </summary>
        private event _DWow2CtlEvents_OnGetHostInfoEventHandler onGetHostInfoHandler;
        /// <summary>
        /// OnShowUI and OnHideUI are held in two separate fields, so a host that pairs them must
        /// subscribe to both events.
        /// </summary>
        private event _DWow2CtlEvents_OnShowUIEventHandler onShowUIHandler;
        private event _DWow2CtlEvents_OnHideUIEventHandler onHideUIHandler;
        private event _DWow2CtlEvents_OnUpdateUIEventHandler onUpdateUIHandler;
        private event _DWow2CtlEvents_OnEnableModelessEventHandler onEnableModelessHandler;
        private event _DWow2CtlEvents_OnDocWindowActivateEventHandler onDocWindowActivateHandler;
        private event _DWow2CtlEvents_OnFrameWindowActivateEventHandler onFrameWindowActivateHandler;
        private event _DWow2CtlEvents_OnResizeBorderEventHandler onResizeBorderHandler;
        /// <summary>
        /// Backs OnTranslateAccelerator. Nothing in this class links this list to EnableAccelerator
        /// or EnableAllAccelerators; those calls go straight to the control without consulting
        /// these handlers.
        /// </summary>
        private event _DWow2CtlEvents_OnTranslateAcceleratorEventHandler onTranslateAcceleratorHandler;
        private event _DWow2CtlEvents_OnGetOptionKeyPathEventHandler onGetOptionKeyPathHandler;
        private event _DWow2CtlEvents_OnTranslateUrlEventHandler onTranslateUrlHandler;
        private event _DWow2CtlEvents_OnGetOverrideKeyPathEventHandler onGetOverrideKeyPathHandler;
        /// <summary>
        /// Backs OnGetExternal. SetExternal hands its object to the control directly and never
        /// reads or invokes this list.
        /// </summary>
        private event _DWow2CtlEvents_OnGetExternalEventHandler onGetExternalHandler;
        private event _DWow2CtlEvents_OnGetDropTargetEventHandler onGetDropTargetHandler;
        private event _DWow2CtlEvents_OnFilterDataObjectEventHandler onFilterDataObjectHandler;
        /// <summary>
        /// Backs OnBeforeNavigate. Navigate and Navigate2 in this class do not invoke it
        /// themselves, so any notification for a navigation reaches it only through
        /// RaiseOnOnBeforeNavigate.
        /// </summary>
        private event _DWow2CtlEvents_OnBeforeNavigateEventHandler onBeforeNavigateHandler;
        private event _DWow2CtlEvents_OnNavigateCompleteEventHandler onNavigateCompleteHandler;
        /// <summary>
        /// Because the type is System.EventHandler with the (object, EventArgs) signature, a
        /// handler written for any standard Windows Forms event can be added here without an
        /// adapter.
        /// </summary>
        private event System.EventHandler onDownloadCompleteHandler;
        private event System.EventHandler onDownloadBeginHandler;
        private event _DWow2CtlEvents_OnDocumentCompleteEventHandler onDocumentCompleteHandler;
        private event _DWow2CtlEvents_OnStatusTextChangeEventHandler onStatusTextChangeHandler;
        private event _DWow2CtlEvents_OnCommandStateChangeEventHandler onCommandStateChangeHandler;
        private event _DWow2CtlEvents_OnProgressChangeEventHandler onProgressChangeHandler;
        /// <summary>
        /// Backs OnFileDownload. It is kept apart from OnDownloadBegin and OnDownloadComplete,
        /// which use the plain EventHandler type and so carry no event object of their own.
        /// </summary>
        private event _DWow2CtlEvents_OnFileDownloadEventHandler onFileDownloadHandler;
        private event _DWow2CtlEvents_OnNavigateErrorEventHandler onNavigateErrorHandler;
        /// <summary>
        /// OnNewWindow and OnNewWindow3 each have a field, so removing a handler from one leaves it
        /// attached to the other.
        /// </summary>
        private event _DWow2CtlEvents_OnNewWindowEventHandler onNewWindowHandler;
        private event _DWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler onPrivacyImpactedStateChangeHandler;
        private event _DWow2CtlEvents_OnSetSecureLockIconEventHandler onSetSecureLockIconHandler;
        private event _DWow2CtlEvents_OnClientToHostWindowEventHandler onClientToHostWindowHandler;
        private event _DWow2CtlEvents_OnFullScreenEventHandler onFullScreenHandler;
        private event _DWow2CtlEvents_OnMenuBarEventHandler onMenuBarHandler;
        private event System.EventHandler onQuitHandler;
        private event _DWow2CtlEvents_OnTheaterModeEventHandler onTheaterModeHandler;
        private event _DWow2CtlEvents_OnToolBarEventHandler onToolBarHandler;
        private event _DWow2CtlEvents_OnStatusBarEventHandler onStatusBarHandler;
        private event _DWow2CtlEvents_OnVisibleEventHandler onVisibleHandler;
        /// <summary>
        /// Backs OnPropertyChange. Setting a wrapper property such as HTML or URL does not invoke
        /// it from this class; in this class only RaiseOnOnPropertyChange invokes it.
        /// </summary>
        private event _DWow2CtlEvents_OnPropertyChangeEventHandler onPropertyChangeHandler;
        private event _DWow2CtlEvents_OnTitleChangeEventHandler onTitleChangeHandler;
        /// <summary>
        /// Backs OnWindowClosing. RaiseOnOnWindowClosing ignores any return value from the
        /// delegate, so the event object is the only channel through which a handler can answer.
        /// </summary>
        private event _DWow2CtlEvents_OnWindowClosingEventHandler onWindowClosingHandler;
        private event _DWow2CtlEvents_OnWindowSetResizableEventHandler onWindowSetResizableHandler;
        /// <summary>
        /// Left, top, width and height each arrive through a separate field and event, so code that
        /// tracks the whole window rectangle must subscribe to all four.
        /// </summary>
        private event _DWow2CtlEvents_OnWindowSetLeftEventHandler onWindowSetLeftHandler;
        private event _DWow2CtlEvents_OnWindowSetTopEventHandler onWindowSetTopHandler;
        private event _DWow2CtlEvents_OnWindowSetWidthEventHandler onWindowSetWidthHandler;
        private event _DWow2CtlEvents_OnWindowSetHeightEventHandler onWindowSetHeightHandler;
        /// <summary>
        /// OnPrintTemplateInstantiation and OnPrintTemplateTeardown are separate lists. PrintPage
        /// and PrintTemplate in this class call the control directly and invoke neither of them.
        /// </summary>
        private event _DWow2CtlEvents_OnPrintTemplateInstantiationEventHandler onPrintTemplateInstantiationHandler;
        private event _DWow2CtlEvents_OnPrintTemplateTeardownEventHandler onPrintTemplateTeardownHandler;
        /// <summary>
        /// Backs OnNewWindow3. RaiseOnOnNewWindow3 is the only member of this class that invokes
        /// it.
        /// </summary>
        private event _DWow2CtlEvents_OnNewWindow3EventHandler onNewWindow3Handler;

        /// <summary>
        /// Creates the wrapper only. The ActiveX control is instantiated later by AxHost, so ocx is
        /// still null when this constructor returns.
        /// </summary>
        public AxWOW2Ctl() : base("1352e2a2-fb3b-4d57-b73e-935c92b5daa2")
        {
        }

        /// <summary>
        /// DispId 0 makes this the control's default value. The property is read-only, and it is
        /// hidden from designer serialization because it reflects the live document.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0)]
        public virtual string CurrentHTML
        {
            // Each read calls into the control and nothing is cached, so two reads in a row can
            // return different HTML if the document changed between them.
            get
            {
                // This guard appears in every member. It turns a call made before the control is
                // attached into a descriptive InvalidActiveXStateException instead of a
                // NullReferenceException.
                if (this.ocx == null)
                {
                    // The exception carries the member name and the invoke kind. Both must be
                    // updated together when this property is renamed or the block is copied for a
                    // new member, or the error will name the wrong member.
                    throw new AxHost.InvalidActiveXStateException("CurrentHTML", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CurrentHTML;
            }
        }

        /// <summary>
        /// DispId 1 follows CurrentHTML at 0. Only a getter is declared, so an assignment does not
        /// compile; URL is the address property that has a setter.
        /// </summary>
        [DispId(1), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string CurrentURL
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CurrentURL", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CurrentURL;
            }
        }

        /// <summary>
        /// DispId -517 is the stock OLE Text dispatch id. Bindable lets a data binding push a
        /// string straight into the control's HTML.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-517), Bindable(true)]
        public virtual string HTML
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HTML", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HTML;
            }
            // The setter uses the same guard but reports PropertySet, so the exception tells a
            // failed write apart from a failed read of the same property.
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HTML", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The string goes through as is. A null or empty value reaches the control
                // unchanged, and the control alone decides what it does with it.
                this.ocx.HTML = value;
            }
        }

        /// <summary>
        /// This is a read/write property. CurrentURL, by contrast, is read-only.
        /// </summary>
        [DispId(100), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string URL
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("URL", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.URL;
            }
            // Assigning URL forwards only the string. Unlike Navigate, there are no flags, target
            // frame, post data or headers to supply through this path.
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("URL", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.URL = value;
            }
        }

        /// <summary>
        /// The attributes marked Hidden in this class are never written into designer-generated
        /// code, so their values must be set at runtime after the control exists.
        /// </summary>
        [DispId(-520), Bindable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual eAppearance Appearance
        {
            // DispId -520 is the stock OLE Appearance id. The eAppearance value is returned as the
            // control reports it, with no range check in the wrapper.
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Appearance;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Any eAppearance value is sent unchanged, including an integer cast to the enum
                // that matches no named member; any validation happens in the control.
                this.ocx.Appearance = value;
            }
        }

        /// <summary>
        /// Unlike the other properties, Enabled never throws when the control is missing. It falls
        /// back to the Control base value instead.
        /// </summary>
        [DispId(-514), Bindable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(true)]
        public override bool Enabled
        {
            // Example: set Enabled to false before attachment. ocx is null, so the setter stores
            // false only in the base, and this getter returns that base false. Once ocx is set and
            // PropsValid returns true, the getter reads the control instead.
            get
            {
                // The control's value is trusted only when the interface is attached and AxHost
                // reports its properties as valid. Before that point, the base Control value is
                // returned.
                if ((this.ocx != null) && base.PropsValid())
                {
                    // From here on, the value comes from the control itself, so it reflects the
                    // control's state rather than whatever base.Enabled holds.
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
            set
            {
                // The base is updated first, so the Windows Forms state is kept even when no
                // control exists yet. The control receives the value only if it is already
                // attached.
                base.Enabled = value;
                if (this.ocx != null)
                {
                    this.ocx.Enabled = value;
                }
            }
        }

        /// <summary>
        /// DispId -516 is the stock OLE TabStop id. Unlike Enabled, reading or writing it before
        /// attachment throws instead of falling back to a base value.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Bindable(true), Browsable(true), DispId(-516)]
        public virtual bool TabStop
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TabStop;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value goes to the control only. There is no base.TabStop update here, unlike
                // the Enabled setter, which writes the base first.
                this.ocx.TabStop = value;
            }
        }

        /// <summary>
        /// DispId -519 is the stock OLE BorderVisible id. In this class it is independent of
        /// BorderColor, and setting one does not touch the other.
        /// </summary>
        [Bindable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-519)]
        public virtual bool BorderVisible
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderVisible;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderVisible = value;
            }
        }

        /// <summary>
        /// ComAliasName records that the COM side holds an unsigned OLE_COLOR, not a
        /// System.Drawing.Color.
        /// </summary>
        [Bindable(true), DispId(-503), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32")]
        public virtual Color BorderColor
        {
            // Example: if the control reports 0x000000FF, the low byte is red, so
            // GetColorFromOleColor yields red 255, green 0, blue 0, with full alpha.
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The value is converted from the control's OLE color to a Color. A system-color
                // OLE value maps to the matching system Color, not to fixed RGB values.
                return AxHost.GetColorFromOleColor(this.ocx.BorderColor);
            }
            // Example: Color.FromArgb(128, 0, 0, 255), a half-transparent blue, becomes
            // 0x00FF0000. An OLE color has no alpha byte, so reading the property back yields
            // opaque blue.
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // This is the reverse conversion to an OLE color. The getter and setter must use
                // matching AxHost helpers so that a value read back equals the value set.
                this.ocx.BorderColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// DispId 0x67 is 103. The flag goes only to the control; OnShowContextMenu handlers remain
        /// subscribed whatever its value.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Bindable(true), DispId(0x67)]
        public virtual bool EnableContextMenu
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("EnableContextMenu", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EnableContextMenu;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("EnableContextMenu", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EnableContextMenu = value;
            }
        }

        /// <summary>
        /// DispId 0x68 is 104. This single switch is separate from the per-key EnableAccelerator
        /// calls, and the wrapper keeps no record linking the two.
        /// </summary>
        [Bindable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x68)]
        public virtual bool EnableAllAccelerators
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("EnableAllAccelerators", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EnableAllAccelerators;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("EnableAllAccelerators", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The wrapper keeps no copy of this flag. A later read asks the control, so it
                // returns whatever the control holds at that moment.
                this.ocx.EnableAllAccelerators = value;
            }
        }

        /// <summary>
        /// DispId 0x66 is 102, one below EnableContextMenu. As with the other enum properties, the
        /// eScrollbarStyle value is forwarded without any check.
        /// </summary>
        [Bindable(true), DispId(0x66), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual eScrollbarStyle ScrollbarStyle
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollbarStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollbarStyle;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollbarStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollbarStyle = value;
            }
        }

        /// <summary>
        /// DispId 0x69 is 105. Because it is Bindable, a data binding can push a bool into it, but
        /// a binding that writes before attachment hits the null guard and throws.
        /// </summary>
        [Bindable(true), DispId(0x69), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AllowTextSelect
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AllowTextSelect", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AllowTextSelect;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AllowTextSelect", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AllowTextSelect = value;
            }
        }

        /// <summary>
        /// DispId 0x6a is 106. Unlike its neighbours, it carries no Bindable attribute, so the
        /// designer does not offer it among the bindable properties.
        /// </summary>
        [DispId(0x6a), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual eMode WowMode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("WowMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WowMode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("WowMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WowMode = value;
            }
        }

        /// <summary>
        /// DispId 0x6b is 107. Each read and each write goes to the control at the moment of the
        /// call; nothing is held on the wrapper side.
        /// </summary>
        [Bindable(true), DispId(0x6b), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Offline
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Offline", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Offline;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Offline", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Offline = value;
            }
        }

        /// <summary>
        /// Read-only. It is queried from the control on every access rather than cached.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x6c)]
        public virtual bool Busy
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Busy", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Busy;
            }
        }

        /// <summary>
        /// Passed through untouched as a VARIANT. Its meaning depends entirely on the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x16)]
        public virtual object Custom
        {
            // DispId 0x16 is 22, well apart from the 100 to 108 range used by the other
            // control-specific properties here.
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Custom", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Custom;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Custom", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Custom = value;
            }
        }

        public event _DWow2CtlEvents_OnRaiseEventEventHandler OnRaiseEvent
        {
            // Synchronized locks the wrapper instance for each add and remove, so concurrent
            // subscriptions cannot lose a delegate. The same pattern is repeated for every event
            // below.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Adding the same handler twice stores it twice, so it then runs twice for each
                // notification. Adding null leaves the list unchanged.
                this.onRaiseEventHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // Removes the last matching occurrence only. Removing a handler that was never
                // added leaves the list as it was.
                this.onRaiseEventHandler -= value;
            }
        }

        /// <summary>
        /// Subscribers here are not called for OnRaiseEvent notifications; the two events share no
        /// delegate list.
        /// </summary>
        public event _DWow2CtlEvents_OnRaiseEvent2EventHandler OnRaiseEvent2
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // += builds a new combined delegate and stores it in the field. A notification
                // already being delivered keeps running the list it started with.
                this.onRaiseEvent2Handler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // When the last handler is removed, the field returns to null, and from then on
                // RaiseOnOnRaiseEvent2 delivers nothing.
                this.onRaiseEvent2Handler -= value;
            }
        }

        public event _DWow2CtlEvents_OnCharEventHandler OnChar
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Synchronized on an instance accessor locks this object, the same lock an outside
                // lock statement on the control instance would take, so outside code holding that
                // lock blocks subscription.
                this.onCharHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onCharHandler -= value;
            }
        }

        /// <summary>
        /// Separate from the KeyDown event that the base Control declares. This class never raises
        /// KeyDown, so a handler must be added here to receive the control's key-down notification.
        /// </summary>
        public event _DWow2CtlEvents_OnKeyDownEventHandler OnKeyDown
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // The add accessor touches only the delegate field, so subscribing is allowed
                // before the control is attached, and handlers added right after construction are
                // in place once the sink connects.
                this.onKeyDownHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onKeyDownHandler -= value;
            }
        }

        /// <summary>
        /// Likewise independent of the base Control's KeyUp event, which this class does not raise
        /// from the control's notifications.
        /// </summary>
        public event _DWow2CtlEvents_OnKeyUpEventHandler OnKeyUp
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // A handler added here stays referenced by this wrapper until it is removed, which
                // keeps the handler's target object reachable for the wrapper's lifetime.
                this.onKeyUpHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onKeyUpHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnShowContextMenuEventHandler OnShowContextMenu
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onShowContextMenuHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onShowContextMenuHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnGetHostInfoEventHandler OnGetHostInfo
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Handlers may be added at any time, including while ocx is still null. Nothing
                // here checks attachment state, and no exception is thrown.
                this.onGetHostInfoHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGetHostInfoHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnShowUIEventHandler OnShowUI
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Adding null has no effect, because combining a delegate with null returns the
                // original delegate unchanged.
                this.onShowUIHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onShowUIHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnHideUIEventHandler OnHideUI
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // A handler added from inside a running handler does not run for the current
                // notification. It first runs on the next one, because the running invocation uses
                // the list that existed when it began.
                this.onHideUIHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onHideUIHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnUpdateUIEventHandler OnUpdateUI
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Removing a handler from inside a running handler likewise takes effect only from
                // the next notification.
                this.onUpdateUIHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onUpdateUIHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnEnableModelessEventHandler OnEnableModeless
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onEnableModelessHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onEnableModelessHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnDocWindowActivateEventHandler OnDocWindowActivate
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDocWindowActivateHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDocWindowActivateHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnFrameWindowActivateEventHandler OnFrameWindowActivate
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // A lambda can be removed only by passing the same delegate instance. Writing the
                // same lambda again creates a different delegate, which -= does not match.
                this.onFrameWindowActivateHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onFrameWindowActivateHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnResizeBorderEventHandler OnResizeBorder
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // A method group removes cleanly, because two delegates for the same method on the
                // same target compare equal.
                this.onResizeBorderHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onResizeBorderHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnTranslateAcceleratorEventHandler OnTranslateAccelerator
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onTranslateAcceleratorHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onTranslateAcceleratorHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnGetOptionKeyPathEventHandler OnGetOptionKeyPath
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onGetOptionKeyPathHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGetOptionKeyPathHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnTranslateUrlEventHandler OnTranslateUrl
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onTranslateUrlHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onTranslateUrlHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnGetOverrideKeyPathEventHandler OnGetOverrideKeyPath
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onGetOverrideKeyPathHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGetOverrideKeyPathHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnGetExternalEventHandler OnGetExternal
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // The list holds delegates only. Nothing here connects it to the object passed to
                // SetExternal.
                this.onGetExternalHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGetExternalHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnGetDropTargetEventHandler OnGetDropTarget
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onGetDropTargetHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGetDropTargetHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnFilterDataObjectEventHandler OnFilterDataObject
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onFilterDataObjectHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onFilterDataObjectHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnBeforeNavigateEventHandler OnBeforeNavigate
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Subscribing here does not start or block any navigation; it only adds to the
                // list that RaiseOnOnBeforeNavigate invokes.
                this.onBeforeNavigateHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onBeforeNavigateHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnNavigateCompleteEventHandler OnNavigateComplete
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // OnNavigateComplete and OnDocumentComplete are separate lists, so a handler needs
                // to be added to each one it should follow.
                this.onNavigateCompleteHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onNavigateCompleteHandler -= value;
            }
        }

        /// <summary>
        /// OnDownloadComplete, OnDownloadBegin and OnQuit use the plain System.EventHandler because
        /// these events carry no data; handlers receive System.EventArgs.
        /// </summary>
        public event System.EventHandler OnDownloadComplete
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDownloadCompleteHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDownloadCompleteHandler -= value;
            }
        }

        public event System.EventHandler OnDownloadBegin
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // OnDownloadBegin and OnDownloadComplete are independent lists. Nothing in this
                // class pairs them or counts them.
                this.onDownloadBeginHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDownloadBeginHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnDocumentCompleteEventHandler OnDocumentComplete
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDocumentCompleteHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDocumentCompleteHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnStatusTextChangeEventHandler OnStatusTextChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onStatusTextChangeHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onStatusTextChangeHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnCommandStateChangeEventHandler OnCommandStateChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onCommandStateChangeHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onCommandStateChangeHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnProgressChangeEventHandler OnProgressChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onProgressChangeHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onProgressChangeHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnFileDownloadEventHandler OnFileDownload
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Subscription is the same for OnFileDownload as for the other events; what
                // handlers can do with the event object depends on its type.
                this.onFileDownloadHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onFileDownloadHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnNavigateErrorEventHandler OnNavigateError
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onNavigateErrorHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onNavigateErrorHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnNewWindowEventHandler OnNewWindow
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onNewWindowHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onNewWindowHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler OnPrivacyImpactedStateChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPrivacyImpactedStateChangeHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPrivacyImpactedStateChangeHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnSetSecureLockIconEventHandler OnSetSecureLockIcon
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Handlers are held in the order added, and RaiseOnOnSetSecureLockIcon calls them
                // in that order.
                this.onSetSecureLockIconHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onSetSecureLockIconHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnClientToHostWindowEventHandler OnClientToHostWindow
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClientToHostWindowHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClientToHostWindowHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnFullScreenEventHandler OnFullScreen
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onFullScreenHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onFullScreenHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnMenuBarEventHandler OnMenuBar
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMenuBarHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMenuBarHandler -= value;
            }
        }

        public event System.EventHandler OnQuit
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // OnQuit handlers are plain EventHandler delegates, so the same method can also be
                // subscribed to OnDownloadBegin or OnDownloadComplete.
                this.onQuitHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onQuitHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnTheaterModeEventHandler OnTheaterMode
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onTheaterModeHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onTheaterModeHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnToolBarEventHandler OnToolBar
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onToolBarHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onToolBarHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnStatusBarEventHandler OnStatusBar
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onStatusBarHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onStatusBarHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnVisibleEventHandler OnVisible
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Like every add accessor here, this one takes the instance lock, so it waits
                // while another thread is inside any add or remove on the same control.
                this.onVisibleHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onVisibleHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnPropertyChangeEventHandler OnPropertyChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPropertyChangeHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPropertyChangeHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnTitleChangeEventHandler OnTitleChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onTitleChangeHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onTitleChangeHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnWindowClosingEventHandler OnWindowClosing
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // A handler subscribed here shares the OnWindowClosing event object with any other
                // handler in the list, in subscription order.
                this.onWindowClosingHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onWindowClosingHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnWindowSetResizableEventHandler OnWindowSetResizable
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onWindowSetResizableHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onWindowSetResizableHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnWindowSetLeftEventHandler OnWindowSetLeft
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onWindowSetLeftHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onWindowSetLeftHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnWindowSetTopEventHandler OnWindowSetTop
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onWindowSetTopHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onWindowSetTopHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnWindowSetWidthEventHandler OnWindowSetWidth
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onWindowSetWidthHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onWindowSetWidthHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnWindowSetHeightEventHandler OnWindowSetHeight
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onWindowSetHeightHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onWindowSetHeightHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnPrintTemplateInstantiationEventHandler OnPrintTemplateInstantiation
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPrintTemplateInstantiationHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPrintTemplateInstantiationHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnPrintTemplateTeardownEventHandler OnPrintTemplateTeardown
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPrintTemplateTeardownHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPrintTemplateTeardownHandler -= value;
            }
        }

        public event _DWow2CtlEvents_OnNewWindow3EventHandler OnNewWindow3
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Separate from OnNewWindow. A handler must be added to each of the two events it
                // is meant to follow.
                this.onNewWindow3Handler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onNewWindow3Handler -= value;
            }
        }

        /// <summary>
        /// Short form of Navigate that passes only the URL. The four remaining COM parameters are
        /// sent as Missing.Value, so the control treats them as omitted optional arguments.
        /// </summary>
        public virtual void Navigate(string strUrl)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Navigate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Missing.Value cannot be passed through a ref object argument in a direct call, which
            // is why this overload invokes the method through reflection.
            object[] parameters = new object[] { strUrl, Missing.Value, Missing.Value, Missing.Value, Missing.Value };
            // The lookup uses the interface type rather than ocx.GetType(), so the MethodInfo
            // describes IWow2Ctl.Navigate, whose five declared parameters the array above fills in
            // order.
            Type type = typeof(IWow2Ctl);
            // GetMethod("Navigate") assumes IWow2Ctl declares exactly one method with that name. A
            // second overload on the interface would make this lookup throw
            // AmbiguousMatchException.
            MethodInfo info = type.GetMethod("Navigate");
            // Any exception thrown by the control reaches the caller wrapped in a
            // TargetInvocationException, unlike the direct-call overload.
            info.Invoke(this.ocx, parameters);
        }

        /// <summary>
        /// Full form of Navigate. Flags, target frame, post data and headers are passed by
        /// reference, and whatever the control writes back to them is visible to the caller.
        /// </summary>
        public virtual void Navigate(string strUrl, ref object pvtFlags, ref object pvtTargetFrameName, ref object pvtPostData, ref object pvtHeaders)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Navigate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The four ref variables must be supplied by the caller. When there is nothing to pass
            // for them, the one-argument overload sends Missing.Value for each one instead.
            this.ocx.Navigate(strUrl, ref pvtFlags, ref pvtTargetFrameName, ref pvtPostData, ref pvtHeaders);
        }

        /// <summary>
        /// Short form of Navigate2. It mirrors Navigate(string), but the URL is a ref VARIANT, so a
        /// value the control writes back must be copied out.
        /// </summary>
        public virtual void Navigate2(ref object pvtURL)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Navigate2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // pvtURL is copied into slot 0 first, so what the control receives is the array slot,
            // not the caller's variable.
            object[] parameters = new object[] { pvtURL, Missing.Value, Missing.Value, Missing.Value, Missing.Value };
            Type type = typeof(IWow2Ctl);
            // Looked up on every call rather than cached, so each short-form call performs a
            // reflection lookup before the invoke.
            MethodInfo info = type.GetMethod("Navigate2");
            // Reflection writes ref results back into the parameters array, not into pvtURL
            // itself.
            info.Invoke(this.ocx, parameters);
            // Copies the possibly updated URL back to the caller. Without this line, a change made
            // by the control to the URL would be lost.
            pvtURL = parameters[0];
        }

        /// <summary>
        /// Full form of Navigate2. All five arguments are passed by reference directly to the
        /// interface.
        /// </summary>
        public virtual void Navigate2(ref object pvtURL, ref object pvtFlags, ref object pvtTargetFrameName, ref object pvtPostData, ref object pvtHeaders)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Navigate2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Navigate2(ref pvtURL, ref pvtFlags, ref pvtTargetFrameName, ref pvtPostData, ref pvtHeaders);
        }

        /// <summary>
        /// This takes no argument and returns nothing. Whether there is a page to go back to is
        /// decided by the control and is not checked here.
        /// </summary>
        public virtual void GoBack()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GoBack", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GoBack();
        }

        public virtual void GoForward()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GoForward", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GoForward();
        }

        /// <summary>
        /// RefreshPage forwards to the control. The inherited Control.Refresh is a different
        /// member, and this class does not redirect it.
        /// </summary>
        public virtual void RefreshPage()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RefreshPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RefreshPage();
        }

        /// <summary>
        /// Stop is sent whatever Busy reports; the wrapper does not check whether anything is in
        /// progress.
        /// </summary>
        public virtual void Stop()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Stop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Stop();
        }

        /// <summary>
        /// The print behaviour is chosen by the ePrintOpt value passed straight to the control.
        /// </summary>
        public virtual void PrintPage(ePrintOpt eOpt)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The enum is not validated, so any ePrintOpt value, including one that names no
            // member, reaches the control.
            this.ocx.PrintPage(eOpt);
        }

        /// <summary>
        /// The template path, command and option are forwarded unchanged. No path check is done on
        /// this side.
        /// </summary>
        public virtual void PrintTemplate(string strTemplatePath, ePrintTemplateCmd eCmd, ePrintOpt eOpt)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintTemplate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PrintTemplate(strTemplatePath, eCmd, eOpt);
        }

        /// <summary>
        /// Asks the control to activate itself in place. The wrapper state is not altered here.
        /// </summary>
        public virtual void InPlaceActivateCtl()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("InPlaceActivateCtl", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.InPlaceActivateCtl();
        }

        /// <summary>
        /// Looks up a named property on the control. The result is returned as whatever VARIANT the
        /// control supplies.
        /// </summary>
        public virtual object GetProperty(string strPropName)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetProperty", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Any string is sent on, including one that names no property. The outcome for an
            // unknown name is whatever the control returns or throws.
            return this.ocx.GetProperty(strPropName);
        }

        /// <summary>
        /// pvarArgs is passed by reference, so the dialog can return data through it as well as
        /// through the return value.
        /// </summary>
        public virtual object ShowHTMLDialog(string bstrUrl, ref object pvarArgs, string bstrOptions)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ShowHTMLDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowHTMLDialog(bstrUrl, ref pvarArgs, bstrOptions);
        }

        /// <summary>
        /// The object is handed to the control as is. Its lifetime then also depends on the
        /// control's reference to it.
        /// </summary>
        public virtual void SetExternal(object pObj)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetExternal", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The wrapper keeps no reference of its own. Calling again with a different object
            // passes that one through in the same way.
            this.ocx.SetExternal(pObj);
        }

        /// <summary>
        /// Sends a request into the control. Any resulting notification comes back through
        /// OnRaiseEvent.
        /// </summary>
        public virtual void RaiseEvent(object pdispObj, object vtParam1, object vtParam2)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RaiseEvent", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All three arguments are plain object values passed without conversion, so each
            // reaches COM as a VARIANT following the runtime's default marshaling of its type.
            this.ocx.RaiseEvent(pdispObj, vtParam1, vtParam2);
        }

        /// <summary>
        /// String-only variant of RaiseEvent. Its notification is delivered as OnRaiseEvent2.
        /// </summary>
        public virtual void RaiseEvent2(string strParam1, string strParam2)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RaiseEvent2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RaiseEvent2(strParam1, strParam2);
        }

        /// <summary>
        /// Short form that passes 0 as the extended key and true as the state, so the single key
        /// code is switched on.
        /// </summary>
        public virtual void EnableAccelerator(int lKeyCode)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("EnableAccelerator", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Calls ocx directly with the constants instead of calling the three-argument
            // overload, so a subclass override of that overload is not reached from here.
            this.ocx.EnableAccelerator(lKeyCode, 0, true);
        }

        /// <summary>
        /// bState chooses whether the accelerator identified by lKeyCode and lVirtExtKey is turned
        /// on or off.
        /// </summary>
        public virtual void EnableAccelerator(int lKeyCode, int lVirtExtKey, bool bState)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("EnableAccelerator", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Example: EnableAccelerator(k, 0, false) sends false for key k, which the
            // one-argument form cannot do because it always sends true.
            this.ocx.EnableAccelerator(lKeyCode, lVirtExtKey, bState);
        }

        /// <summary>
        /// The object passed in is forwarded unchanged to the control.
        /// </summary>
        public virtual void SetWebBrowser(object pWebBrowser)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetWebBrowser", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Nothing is stored here, so GetWebBrowser asks the control each time rather than
            // returning a copy kept by the wrapper.
            this.ocx.SetWebBrowser(pWebBrowser);
        }

        public virtual object GetWebBrowser()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetWebBrowser", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Returns what the control gives back. Nothing in this class ties it to the object
            // last passed to SetWebBrowser.
            return this.ocx.GetWebBrowser();
        }

        public virtual void GoHome()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GoHome", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Like GoBack, this takes no argument, so the destination is chosen entirely by the
            // control.
            this.ocx.GoHome();
        }

        public virtual void GoSearch()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GoSearch", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GoSearch();
        }

        /// <summary>
        /// vtHTML is an object, so the accepted types are decided by the control, not by this
        /// wrapper.
        /// </summary>
        public virtual void LoadHTML(object vtHTML)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LoadHTML", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LoadHTML(vtHTML);
        }

        /// <summary>
        /// The key string is forwarded unchanged to the control.
        /// </summary>
        public virtual void SetFileLicense(string sLicenseKey)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetFileLicense", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ((IWow2Ctl) this.ocx).SetFileLicense(sLicenseKey);
        }

        /// <summary>
        /// AxHost calls this to connect event delivery. The multicaster must exist before the
        /// ConnectionPointCookie is created, because the cookie registers it as the sink.
        /// </summary>
        protected override void CreateSink()
        {
            // Both steps share one try. If the multicaster constructor throws, cookie keeps its
            // previous value and the exception goes no further.
            try
            {
                // The wrapper passes itself so that the multicaster can reach the internal
                // RaiseOn… methods, which are visible only inside this assembly.
                this.eventMulticaster = new AxWOW2CtlEventMulticaster(this);
                // If the control has no _DWow2CtlEvents connection point, this constructor throws.
                // The exception is swallowed, so the form still loads, but none of the events
                // below will ever fire.
                this.cookie = new ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(_DWow2CtlEvents));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// AxHost calls this when the control is torn down.
        /// </summary>
        protected override void DetachSink()
        {
            // Disconnect is the only step, so the try covers just the release of the connection.
            // eventMulticaster is left as it is.
            try
            {
                // When CreateSink failed, cookie is null. The resulting exception is swallowed
                // here, so teardown always continues.
                this.cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// AxHost calls this once the ActiveX object exists.
        /// </summary>
        protected override void AttachInterfaces()
        {
            // GetOcx returns the object AxHost created. The surrounding try keeps a failed cast
            // from propagating out of AttachInterfaces into AxHost.
            try
            {
                // If the object does not implement IWow2Ctl, the cast throws and ocx stays null.
                // Every later member access then raises InvalidActiveXStateException, except
                // Enabled, which uses the base value.
                this.ocx = (IWow2Ctl) this.GetOcx();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Called by the event multicaster when the control fires an event. With no subscriber, the
        /// notification is dropped. The same pattern is repeated for every RaiseOn… method below.
        /// </summary>
        internal void RaiseOnOnRaiseEvent(object sender, _DWow2CtlEvents_OnRaiseEventEvent e)
        {
            // Handlers run in the order they were added. If one throws, the handlers after it in
            // the list are skipped for this notification.
            if (this.onRaiseEventHandler != null)
            {
                // Handlers run on the thread that delivered the COM event, and any exception a
                // handler throws propagates back into the multicaster.
                this.onRaiseEventHandler(sender, e);
            }
        }

        /// <summary>
        /// sender and e are passed on exactly as received. This method creates no event object of
        /// its own and does not inspect the one it gets.
        /// </summary>
        internal void RaiseOnOnRaiseEvent2(object sender, _DWow2CtlEvents_OnRaiseEvent2Event e)
        {
            if (this.onRaiseEvent2Handler != null)
            {
                this.onRaiseEvent2Handler(sender, e);
            }
        }

        internal void RaiseOnOnChar(object sender, _DWow2CtlEvents_OnCharEvent e)
        {
            if (this.onCharHandler != null)
            {
                this.onCharHandler(sender, e);
            }
        }

        internal void RaiseOnOnKeyDown(object sender, _DWow2CtlEvents_OnKeyDownEvent e)
        {
            if (this.onKeyDownHandler != null)
            {
                this.onKeyDownHandler(sender, e);
            }
        }

        internal void RaiseOnOnKeyUp(object sender, _DWow2CtlEvents_OnKeyUpEvent e)
        {
            if (this.onKeyUpHandler != null)
            {
                this.onKeyUpHandler(sender, e);
            }
        }

        /// <summary>
        /// This is raised whatever EnableContextMenu holds; the method does not read that property.
        /// </summary>
        internal void RaiseOnOnShowContextMenu(object sender, _DWow2CtlEvents_OnShowContextMenuEvent e)
        {
            if (this.onShowContextMenuHandler != null)
            {
                this.onShowContextMenuHandler(sender, e);
            }
        }

        /// <summary>
        /// Handlers can fill in the event object. Any values they set are available to the
        /// multicaster after this returns.
        /// </summary>
        internal void RaiseOnOnGetHostInfo(object sender, _DWow2CtlEvents_OnGetHostInfoEvent e)
        {
            if (this.onGetHostInfoHandler != null)
            {
                this.onGetHostInfoHandler(sender, e);
            }
        }

        internal void RaiseOnOnShowUI(object sender, _DWow2CtlEvents_OnShowUIEvent e)
        {
            if (this.onShowUIHandler != null)
            {
                this.onShowUIHandler(sender, e);
            }
        }

        internal void RaiseOnOnHideUI(object sender, _DWow2CtlEvents_OnHideUIEvent e)
        {
            if (this.onHideUIHandler != null)
            {
                this.onHideUIHandler(sender, e);
            }
        }

        internal void RaiseOnOnUpdateUI(object sender, _DWow2CtlEvents_OnUpdateUIEvent e)
        {
            if (this.onUpdateUIHandler != null)
            {
                this.onUpdateUIHandler(sender, e);
            }
        }

        internal void RaiseOnOnEnableModeless(object sender, _DWow2CtlEvents_OnEnableModelessEvent e)
        {
            if (this.onEnableModelessHandler != null)
            {
                this.onEnableModelessHandler(sender, e);
            }
        }

        internal void RaiseOnOnDocWindowActivate(object sender, _DWow2CtlEvents_OnDocWindowActivateEvent e)
        {
            if (this.onDocWindowActivateHandler != null)
            {
                this.onDocWindowActivateHandler(sender, e);
            }
        }

        internal void RaiseOnOnFrameWindowActivate(object sender, _DWow2CtlEvents_OnFrameWindowActivateEvent e)
        {
            if (this.onFrameWindowActivateHandler != null)
            {
                this.onFrameWindowActivateHandler(sender, e);
            }
        }

        internal void RaiseOnOnResizeBorder(object sender, _DWow2CtlEvents_OnResizeBorderEvent e)
        {
            if (this.onResizeBorderHandler != null)
            {
                this.onResizeBorderHandler(sender, e);
            }
        }

        /// <summary>
        /// The event object carries the key data to handlers. What the control does with any value
        /// a handler writes back depends on the multicaster and the control.
        /// </summary>
        internal void RaiseOnOnTranslateAccelerator(object sender, _DWow2CtlEvents_OnTranslateAcceleratorEvent e)
        {
            if (this.onTranslateAcceleratorHandler != null)
            {
                this.onTranslateAcceleratorHandler(sender, e);
            }
        }

        internal void RaiseOnOnGetOptionKeyPath(object sender, _DWow2CtlEvents_OnGetOptionKeyPathEvent e)
        {
            if (this.onGetOptionKeyPathHandler != null)
            {
                this.onGetOptionKeyPathHandler(sender, e);
            }
        }

        internal void RaiseOnOnTranslateUrl(object sender, _DWow2CtlEvents_OnTranslateUrlEvent e)
        {
            if (this.onTranslateUrlHandler != null)
            {
                this.onTranslateUrlHandler(sender, e);
            }
        }

        internal void RaiseOnOnGetOverrideKeyPath(object sender, _DWow2CtlEvents_OnGetOverrideKeyPathEvent e)
        {
            if (this.onGetOverrideKeyPathHandler != null)
            {
                this.onGetOverrideKeyPathHandler(sender, e);
            }
        }

        internal void RaiseOnOnGetExternal(object sender, _DWow2CtlEvents_OnGetExternalEvent e)
        {
            if (this.onGetExternalHandler != null)
            {
                this.onGetExternalHandler(sender, e);
            }
        }

        internal void RaiseOnOnGetDropTarget(object sender, _DWow2CtlEvents_OnGetDropTargetEvent e)
        {
            if (this.onGetDropTargetHandler != null)
            {
                this.onGetDropTargetHandler(sender, e);
            }
        }

        internal void RaiseOnOnFilterDataObject(object sender, _DWow2CtlEvents_OnFilterDataObjectEvent e)
        {
            if (this.onFilterDataObjectHandler != null)
            {
                this.onFilterDataObjectHandler(sender, e);
            }
        }

        /// <summary>
        /// Handlers receive the navigation details before it starts. How a handler's changes are
        /// applied is up to the multicaster and the control.
        /// </summary>
        internal void RaiseOnOnBeforeNavigate(object sender, _DWow2CtlEvents_OnBeforeNavigateEvent e)
        {
            if (this.onBeforeNavigateHandler != null)
            {
                this.onBeforeNavigateHandler(sender, e);
            }
        }

        /// <summary>
        /// This is invoked independently of RaiseOnOnDocumentComplete, and each has its own field
        /// and list.
        /// </summary>
        internal void RaiseOnOnNavigateComplete(object sender, _DWow2CtlEvents_OnNavigateCompleteEvent e)
        {
            if (this.onNavigateCompleteHandler != null)
            {
                this.onNavigateCompleteHandler(sender, e);
            }
        }

        /// <summary>
        /// Uses the plain EventArgs signature, so handlers receive no navigation details.
        /// </summary>
        internal void RaiseOnOnDownloadComplete(object sender, System.EventArgs e)
        {
            // e is forwarded as given, so handlers see whichever EventArgs instance the caller
            // supplied.
            if (this.onDownloadCompleteHandler != null)
            {
                this.onDownloadCompleteHandler(sender, e);
            }
        }

        internal void RaiseOnOnDownloadBegin(object sender, System.EventArgs e)
        {
            if (this.onDownloadBeginHandler != null)
            {
                this.onDownloadBeginHandler(sender, e);
            }
        }

        internal void RaiseOnOnDocumentComplete(object sender, _DWow2CtlEvents_OnDocumentCompleteEvent e)
        {
            if (this.onDocumentCompleteHandler != null)
            {
                this.onDocumentCompleteHandler(sender, e);
            }
        }

        internal void RaiseOnOnStatusTextChange(object sender, _DWow2CtlEvents_OnStatusTextChangeEvent e)
        {
            if (this.onStatusTextChangeHandler != null)
            {
                this.onStatusTextChangeHandler(sender, e);
            }
        }

        internal void RaiseOnOnCommandStateChange(object sender, _DWow2CtlEvents_OnCommandStateChangeEvent e)
        {
            if (this.onCommandStateChangeHandler != null)
            {
                this.onCommandStateChangeHandler(sender, e);
            }
        }

        /// <summary>
        /// Every call is delivered. Nothing here throttles, merges or reorders progress
        /// notifications.
        /// </summary>
        internal void RaiseOnOnProgressChange(object sender, _DWow2CtlEvents_OnProgressChangeEvent e)
        {
            if (this.onProgressChangeHandler != null)
            {
                this.onProgressChangeHandler(sender, e);
            }
        }

        internal void RaiseOnOnFileDownload(object sender, _DWow2CtlEvents_OnFileDownloadEvent e)
        {
            if (this.onFileDownloadHandler != null)
            {
                this.onFileDownloadHandler(sender, e);
            }
        }

        internal void RaiseOnOnNavigateError(object sender, _DWow2CtlEvents_OnNavigateErrorEvent e)
        {
            if (this.onNavigateErrorHandler != null)
            {
                this.onNavigateErrorHandler(sender, e);
            }
        }

        /// <summary>
        /// Both the OnNewWindow and OnNewWindow3 notifications can be raised. A host that handles
        /// new windows may need to subscribe to both.
        /// </summary>
        internal void RaiseOnOnNewWindow(object sender, _DWow2CtlEvents_OnNewWindowEvent e)
        {
            if (this.onNewWindowHandler != null)
            {
                this.onNewWindowHandler(sender, e);
            }
        }

        internal void RaiseOnOnPrivacyImpactedStateChange(object sender, _DWow2CtlEvents_OnPrivacyImpactedStateChangeEvent e)
        {
            if (this.onPrivacyImpactedStateChangeHandler != null)
            {
                this.onPrivacyImpactedStateChangeHandler(sender, e);
            }
        }

        internal void RaiseOnOnSetSecureLockIcon(object sender, _DWow2CtlEvents_OnSetSecureLockIconEvent e)
        {
            if (this.onSetSecureLockIconHandler != null)
            {
                this.onSetSecureLockIconHandler(sender, e);
            }
        }

        internal void RaiseOnOnClientToHostWindow(object sender, _DWow2CtlEvents_OnClientToHostWindowEvent e)
        {
            if (this.onClientToHostWindowHandler != null)
            {
                this.onClientToHostWindowHandler(sender, e);
            }
        }

        internal void RaiseOnOnFullScreen(object sender, _DWow2CtlEvents_OnFullScreenEvent e)
        {
            if (this.onFullScreenHandler != null)
            {
                this.onFullScreenHandler(sender, e);
            }
        }

        internal void RaiseOnOnMenuBar(object sender, _DWow2CtlEvents_OnMenuBarEvent e)
        {
            if (this.onMenuBarHandler != null)
            {
                this.onMenuBarHandler(sender, e);
            }
        }

        /// <summary>
        /// OnQuit handlers run like any others. This method does not detach the sink, dispose the
        /// wrapper or clear ocx.
        /// </summary>
        internal void RaiseOnOnQuit(object sender, System.EventArgs e)
        {
            if (this.onQuitHandler != null)
            {
                this.onQuitHandler(sender, e);
            }
        }

        internal void RaiseOnOnTheaterMode(object sender, _DWow2CtlEvents_OnTheaterModeEvent e)
        {
            if (this.onTheaterModeHandler != null)
            {
                this.onTheaterModeHandler(sender, e);
            }
        }

        internal void RaiseOnOnToolBar(object sender, _DWow2CtlEvents_OnToolBarEvent e)
        {
            if (this.onToolBarHandler != null)
            {
                this.onToolBarHandler(sender, e);
            }
        }

        internal void RaiseOnOnStatusBar(object sender, _DWow2CtlEvents_OnStatusBarEvent e)
        {
            if (this.onStatusBarHandler != null)
            {
                this.onStatusBarHandler(sender, e);
            }
        }

        internal void RaiseOnOnVisible(object sender, _DWow2CtlEvents_OnVisibleEvent e)
        {
            if (this.onVisibleHandler != null)
            {
                this.onVisibleHandler(sender, e);
            }
        }

        internal void RaiseOnOnPropertyChange(object sender, _DWow2CtlEvents_OnPropertyChangeEvent e)
        {
            if (this.onPropertyChangeHandler != null)
            {
                this.onPropertyChangeHandler(sender, e);
            }
        }

        internal void RaiseOnOnTitleChange(object sender, _DWow2CtlEvents_OnTitleChangeEvent e)
        {
            if (this.onTitleChangeHandler != null)
            {
                this.onTitleChangeHandler(sender, e);
            }
        }

        /// <summary>
        /// Handlers receive the event object for a closing request. Whether the close goes ahead
        /// depends on the multicaster and the control.
        /// </summary>
        internal void RaiseOnOnWindowClosing(object sender, _DWow2CtlEvents_OnWindowClosingEvent e)
        {
            if (this.onWindowClosingHandler != null)
            {
                this.onWindowClosingHandler(sender, e);
            }
        }

        internal void RaiseOnOnWindowSetResizable(object sender, _DWow2CtlEvents_OnWindowSetResizableEvent e)
        {
            if (this.onWindowSetResizableHandler != null)
            {
                this.onWindowSetResizableHandler(sender, e);
            }
        }

        /// <summary>
        /// Each of the four WindowSet methods passes its own event type to its own list. None of
        /// them moves or resizes this wrapper control itself.
        /// </summary>
        internal void RaiseOnOnWindowSetLeft(object sender, _DWow2CtlEvents_OnWindowSetLeftEvent e)
        {
            if (this.onWindowSetLeftHandler != null)
            {
                this.onWindowSetLeftHandler(sender, e);
            }
        }

        internal void RaiseOnOnWindowSetTop(object sender, _DWow2CtlEvents_OnWindowSetTopEvent e)
        {
            if (this.onWindowSetTopHandler != null)
            {
                this.onWindowSetTopHandler(sender, e);
            }
        }

        internal void RaiseOnOnWindowSetWidth(object sender, _DWow2CtlEvents_OnWindowSetWidthEvent e)
        {
            if (this.onWindowSetWidthHandler != null)
            {
                this.onWindowSetWidthHandler(sender, e);
            }
        }

        internal void RaiseOnOnWindowSetHeight(object sender, _DWow2CtlEvents_OnWindowSetHeightEvent e)
        {
            if (this.onWindowSetHeightHandler != null)
            {
                this.onWindowSetHeightHandler(sender, e);
            }
        }

        internal void RaiseOnOnPrintTemplateInstantiation(object sender, _DWow2CtlEvents_OnPrintTemplateInstantiationEvent e)
        {
            if (this.onPrintTemplateInstantiationHandler != null)
            {
                this.onPrintTemplateInstantiationHandler(sender, e);
            }
        }

        internal void RaiseOnOnPrintTemplateTeardown(object sender, _DWow2CtlEvents_OnPrintTemplateTeardownEvent e)
        {
            if (this.onPrintTemplateTeardownHandler != null)
            {
                this.onPrintTemplateTeardownHandler(sender, e);
            }
        }

        /// <summary>
        /// Separate from OnNewWindow. Each notification has its own subscriber list.
        /// </summary>
        internal void RaiseOnOnNewWindow3(object sender, _DWow2CtlEvents_OnNewWindow3Event e)
        {
            if (this.onNewWindow3Handler != null)
            {
                this.onNewWindow3Handler(sender, e);
            }
        }
    }
}
