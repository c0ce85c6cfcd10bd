/*
 * Hosts a COM checkbox control inside a Windows Forms AxHost. Each property is forwarded to the
 * strongly typed interface held in ocx, and the control's COM events are relayed as .NET events.
 * AxHost calls AttachInterfaces to fill ocx, then CreateSink to register an
 * AxOlkCheckBoxEventMulticaster with the control's event source; DetachSink disconnects it again.
 * Until ocx is set, the pass-through properties throw InvalidActiveXStateException, while the four
 * overridden Control properties fall back to their base values. Incoming callbacks reach the
 * multicaster, which calls the internal RaiseOn methods below to invoke subscribers.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Drawing;
using System.Runtime.CompilerServices;
using Microsoft.Office.Interop.Outlook;
using System.Security.Permissions;


namespace AxMicrosoft.Office.Interop.Outlook
{
	/// <summary>
	/// The GUID in this attribute matches the string the constructor hands to AxHost, so the two
	/// must be kept identical; DefaultProperty makes Value the property selected first in a
	/// property grid.
	/// </summary>
	[AxHost.ClsidAttribute("{0006f04c-0000-0000-c000-000000000046}")]
	[DesignTimeVisible(true)]
	[DefaultProperty("Value")]
	public class AxOlkCheckBox : AxHost
	{
		/// <summary>
		/// AxHost creates the COM object from this class id, without braces; nothing happens in
		/// this body, so ocx stays null until AttachInterfaces runs.
		/// </summary>
		public AxOlkCheckBox() : base("0006f04c-0000-0000-c000-000000000046")
		{
		}
		#region  Properties
		
		/// <summary>
		/// Pass-through pattern shared by most properties here: both accessors require ocx and
		/// otherwise throw InvalidActiveXStateException naming the property and whether it was a
		/// get or a set. Hidden serialization keeps the value out of designer-generated form code.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-543)]
		public virtual string Accelerator 
		{
			get 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Accelerator", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Accelerator;
			}
			set 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Accelerator", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Accelerator = value;
			}
		}
		
		/// <summary>
		/// Same pattern as Accelerator; the interop alignment enumeration passes through without
		/// conversion.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(710)]
		public virtual Microsoft.Office.Interop.Outlook.OlAlignment Alignment 
		{
			get 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Alignment", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Alignment;
			}
			set 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Alignment", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Alignment = value;
			}
		}
		
		/// <summary>
		/// One of four overrides of Control properties. The getter reads the COM control only when
		/// ocx exists and PropsValid reports its properties usable, converting the OLE color to a
		/// Color; otherwise it returns the base value, so no exception occurs before attachment.
		/// </summary>
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-501)]
		[ComAliasName("System.UInt32")]
		public override Color BackColor 
		{
			get 
			{ 
				if (ocx != null && PropsValid()) 
					return GetColorFromOleColor(ocx.BackColor);
				return base.BackColor;
			}
			set 
			{ 
				// Because the base value is written before the ocx check, the managed side keeps
				// the color even when no COM control is attached yet.
				base.BackColor = value; // so that the control updates.
				if (ocx != null) 
					ocx.BackColor = GetOleColorFromColor(value);
			}
		}
		
		[DispId(-502)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Microsoft.Office.Interop.Outlook.OlBackStyle BackStyle 
		{
			get 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BackStyle;
			}
			set 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BackStyle = value;
			}
		}
		
		[DispId(-518)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string Caption 
		{
			get 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Caption;
			}
			set 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Caption = value;
			}
		}
		
		/// <summary>
		/// Same fallback rule as BackColor; the bool needs no conversion in either direction.
		/// </summary>
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-514)]
		public override bool Enabled 
		{
			get 
			{ 
				if (ocx != null && PropsValid()) 
					return ocx.Enabled;
				return base.Enabled;
			}
			set 
			{ 
				base.Enabled = value; // so that the control updates.
				if (ocx != null) 
					ocx.Enabled = value;
			}
		}
		
		/// <summary>
		/// The getter converts the control's font through AxHost's IFont helper, and the setter
		/// casts the converted font to StdFont because the interface property has that type.
		/// </summary>
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-512)]
		[ComAliasName("stdole.StdFont")]
		public override Font Font 
		{
			get 
			{ 
				if (ocx != null && PropsValid()) 
					return GetFontFromIFont(ocx.Font);
				return base.Font;
			}
			set 
			{ 
				base.Font = value;
				if (ocx != null) 
					ocx.Font = (stdole.StdFont)GetIFontFromFont(value);
			}
		}
		
		/// <summary>
		/// Mirrors BackColor, converting between Color and the OLE color form in both directions.
		/// </summary>
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-513)]
		[ComAliasName("System.UInt32")]
		public override Color ForeColor 
		{
			get 
			{ 
				if (ocx != null && PropsValid()) 
					return GetColorFromOleColor(ocx.ForeColor);
				return base.ForeColor;
			}
			set 
			{ 
				base.ForeColor = value; // so that the control updates.
				if (ocx != null) 
					ocx.ForeColor = GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Unlike the Control overrides, this has no fallback; the Image is converted to and from
		/// the COM picture type with AxHost's picture helpers, and the setter casts the result to
		/// StdPicture.
		/// </summary>
		[DispId(-522)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("stdole.StdPicture")]
		public virtual Image MouseIcon 
		{
			get 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetPictureFromIPicture(ocx.MouseIcon);
			}
			set 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MouseIcon = (stdole.StdPicture) GetIPictureFromPicture(value);
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-521)]
		public virtual Microsoft.Office.Interop.Outlook.OlMousePointer MousePointer 
		{
			get 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MousePointer;
			}
			set 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MousePointer = value;
			}
		}
		
		/// <summary>
		/// Pass-through; whether the control honours a third state is left entirely to the COM
		/// side.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(700)]
		public virtual bool TripleState 
		{
			get 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("TripleState", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.TripleState;
			}
			set 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("TripleState", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.TripleState = value;
			}
		}
		
		/// <summary>
		/// DispId 0 marks the COM default member. Typed as object, so whatever the control returns
		/// is handed back unchanged and assignments are passed as given.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(0)]
		public virtual object Value 
		{
			get 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Value;
			}
			set 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Value = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-536)]
		public virtual bool WordWrap 
		{
			get 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("WordWrap", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.WordWrap;
			}
			set 
			{ 
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("WordWrap", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.WordWrap = value;
			}
		}
		
		#endregion
		#region  Events
		
		
		/// <summary>
		/// Events whose names would clash with an existing Control member (Click, DoubleClick, the
		/// mouse and key events, Enter) carry an Event suffix; Exit, Change, AfterUpdate and
		/// BeforeUpdate keep their plain names.
		/// </summary>
		public event System.EventHandler ClickEvent;
		
		
		public event System.EventHandler DoubleClickEvent;
		
		
		public event OlkCheckBoxEvents_MouseDownEventHandler MouseDownEvent;
		
		
		public event OlkCheckBoxEvents_MouseMoveEventHandler MouseMoveEvent;
		
		
		public event OlkCheckBoxEvents_MouseUpEventHandler MouseUpEvent;
		
		
		public event System.EventHandler EnterEvent;
		
		
		/// <summary>
		/// Handlers may set the event object's cancel field; the multicaster copies it back to the
		/// control's by-ref argument.
		/// </summary>
		public event OlkCheckBoxEvents_ExitEventHandler Exit;
		
		
		public event OlkCheckBoxEvents_KeyDownEventHandler KeyDownEvent;
		
		
		public event OlkCheckBoxEvents_KeyPressEventHandler KeyPressEvent;
		
		
		public event OlkCheckBoxEvents_KeyUpEventHandler KeyUpEvent;
		
		
		public event System.EventHandler Change;
		
		
		public event System.EventHandler AfterUpdate;
		
		
		/// <summary>
		/// Cancellable in the same way as Exit, through the event object's cancel field.
		/// </summary>
		public event OlkCheckBoxEvents_BeforeUpdateEventHandler BeforeUpdate;
		
		#endregion

		/// <summary>
		/// Strongly typed interface to the COM control; null until AttachInterfaces succeeds, and
		/// every property accessor checks it.
		/// </summary>
		private Microsoft.Office.Interop.Outlook._OlkCheckBox ocx = null;
		
		/// <summary>
		/// Receives the COM callbacks and forwards them to the RaiseOn methods; held here so it
		/// stays referenced while connected.
		/// </summary>
		private AxOlkCheckBoxEventMulticaster eventMulticaster = null;
		
		/// <summary>
		/// Connection to the control's event source; DetachSink uses it to disconnect.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie = null;

		protected override void CreateSink()
		{
			// Create an event sink to sink events from the 
			// ActiveX control.
			//
			try
			{
				// The multicaster gets this instance so forwarded events report the wrapper, not
				// the multicaster, as sender.
				eventMulticaster = new AxOlkCheckBoxEventMulticaster(this);
				// Subscribes the multicaster to the OlkCheckBoxEvents source of ocx, so ocx must
				// already be set; if this throws, the catch below leaves cookie null and no events
				// arrive.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkCheckBoxEvents));
			}
                        catch (System.Exception)
			{
			}
		}

		protected override void DetachSink()
		{
			// Detach the event sink.
			//
			try
			{
				// Any exception from disconnecting, including the case where CreateSink never made
				// a connection, is caught and ignored.
				cookie.Disconnect();
			}
                        catch (System.Exception)
			{
			}
		}

		protected override void AttachInterfaces()
		{
			// Get a strongly typed reference to the ActiveX control 
			// interface.
			//
			try
			{
				// GetOcx returns the COM object AxHost created. If the cast to this interface
				// fails, the exception is caught and ocx stays null, so the pass-through
				// properties throw InvalidActiveXStateException.
				ocx = (Microsoft.Office.Interop.Outlook._OlkCheckBox) GetOcx();
			}
                        catch (System.Exception)
			{
			}
		}

		/// <summary>
		/// Each RaiseOn method invokes its event only when it has subscribers. Making them internal
		/// lets code in this assembly, such as the multicaster, raise events that C# otherwise
		/// allows to be raised only inside this class.
		/// </summary>
		internal void RaiseOnClickEvent(object sender, System.EventArgs e)
		{
			if (ClickEvent != null)
				ClickEvent(sender, e);
		}
		
		internal void RaiseOnDoubleClickEvent(object sender, System.EventArgs e)
		{
			if (DoubleClickEvent != null)
				DoubleClickEvent(sender, e);
		}
		
		internal void RaiseOnMouseDownEvent(object sender, OlkCheckBoxEvents_MouseDownEvent e)
		{
			if (MouseDownEvent != null)
				MouseDownEvent(sender, e);
		}
		
		internal void RaiseOnMouseMoveEvent(object sender, OlkCheckBoxEvents_MouseMoveEvent e)
		{
			if (MouseMoveEvent != null)
				MouseMoveEvent(sender, e);
		}
		
		internal void RaiseOnMouseUpEvent(object sender, OlkCheckBoxEvents_MouseUpEvent e)
		{
			if (MouseUpEvent != null)
				MouseUpEvent(sender, e);
		}
		
		internal void RaiseOnEnterEvent(object sender, System.EventArgs e)
		{
			if (EnterEvent != null)
				EnterEvent(sender, e);
		}
		
		/// <summary>
		/// Handlers receive the same object the multicaster reads cancel from afterwards, so their
		/// change returns to the control.
		/// </summary>
		internal void RaiseOnExit(object sender, OlkCheckBoxEvents_ExitEvent e)
		{
			if (Exit != null)
				Exit(sender, e);
		}
		
		internal void RaiseOnKeyDownEvent(object sender, OlkCheckBoxEvents_KeyDownEvent e)
		{
			if (KeyDownEvent != null)
				KeyDownEvent(sender, e);
		}
		
		internal void RaiseOnKeyPressEvent(object sender, OlkCheckBoxEvents_KeyPressEvent e)
		{
			if (KeyPressEvent != null)
				KeyPressEvent(sender, e);
		}
		
		internal void RaiseOnKeyUpEvent(object sender, OlkCheckBoxEvents_KeyUpEvent e)
		{
			if (KeyUpEvent != null)
				KeyUpEvent(sender, e);
		}
		
		internal void RaiseOnChange(object sender, System.EventArgs e)
		{
			if (Change != null)
				Change(sender, e);
		}
		
		internal void RaiseOnAfterUpdate(object sender, System.EventArgs e)
		{
			if (AfterUpdate != null)
				AfterUpdate(sender, e);
		}
		
		/// <summary>
		/// As with RaiseOnExit, the final cancel value left on e after all handlers run is what the
		/// control gets back.
		/// </summary>
		internal void RaiseOnBeforeUpdate(object sender, OlkCheckBoxEvents_BeforeUpdateEvent e)
		{
			if (BeforeUpdate != null)
				BeforeUpdate(sender, e);
		}
	}
}
