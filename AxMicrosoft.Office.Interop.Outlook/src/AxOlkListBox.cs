/*
 * Hosts an ActiveX list-box control in Windows Forms through AxHost. It mirrors the control's
 * properties and methods and re-raises its thirteen COM events as .NET events. Most wrappers throw
 * InvalidActiveXStateException while ocx, which AttachInterfaces sets, is null. BackColor,
 * Enabled, Font, ForeColor and Text are different: they fall back to the AxHost base values, so
 * they can be read and set before the control is attached. CreateSink connects an
 * AxOlkListBoxEventMulticaster to the OlkListBoxEvents connection point, and that class calls the
 * internal Raise methods at the end of this class.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	using System.Runtime.InteropServices;
	using System;
	using System.ComponentModel;
	using System.Windows.Forms;
	using System.Drawing;
	using stdole;
	using System.Reflection;

	/// <summary>
	/// DefaultProperty marks Value as the default property in designer property grids.
	/// </summary>
	[
		AxHost.ClsidAttribute("{0006f04e-0000-0000-c000-000000000046}"),
		DesignTimeVisible(true),
		DefaultProperty("Value")
	]
	public class AxOlkListBox : AxHost
	{

		/// <summary>
		/// Typed view of the hosted list box; it remains null until AttachInterfaces casts the
		/// control successfully.
		/// </summary>
		private Microsoft.Office.Interop.Outlook._OlkListBox ocx = null;

		private AxOlkListBoxEventMulticaster eventMulticaster = null;

		/// <summary>
		/// Null until CreateSink connects; DetachSink disconnects through it.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie = null;

		public AxOlkListBox() : base("0006f04e-0000-0000-c000-000000000046")
		{
		}


		/// <summary>
		/// Passes the border style straight through and throws while ocx is null. Locked,
		/// MatchEntry, MousePointer, MultiSelect, TextAlign, TopIndex, Value, ListIndex and
		/// ListCount follow the same pattern.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-504)
		]
		public virtual Microsoft.Office.Interop.Outlook.OlBorderStyle BorderStyle
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return ocx.BorderStyle;
			}
			set
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}

				ocx.BorderStyle = value;
			}
		}

		/// <summary>
		/// Reads from the control only when ocx is set and PropsValid() is true; otherwise it
		/// returns the base AxHost value. OLE colors are converted with GetColorFromOleColor and
		/// GetOleColorFromColor.
		/// </summary>
		[
			Browsable(true),
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-501),
			ComAliasName("System.UInt32")
		]
		public override Color BackColor
		{
			get
			{
				if ((null != ocx) && PropsValid())
				{
					return GetColorFromOleColor(ocx.BackColor);
				}
				else
				{
					return base.BackColor;
				}
			}
			set
			{
				// The base value is stored first and on every set, so a color assigned before
				// attachment is still what the getter's fallback returns. The control only
				// receives it when ocx already exists.
				base.BackColor = value;
				if (null != ocx)
				{
					ocx.BackColor = GetOleColorFromColor(value);
				}
			}
		}
		/// <summary>
		/// Works like BackColor. For example, setting Enabled to false before attachment changes
		/// only base.Enabled, and the getter returns false from the base. Once ocx is set and
		/// PropsValid() holds, the getter reports the control's own value instead.
		/// </summary>
		[
			Browsable(true),
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-514)
		]
		public override bool Enabled
		{
			get
			{
				if ((null != ocx) && PropsValid())
				{
					return ocx.Enabled;
				}
				else
				{
					return base.Enabled;
				}
			}
			set
			{
				base.Enabled = value;
				if (null != ocx)
				{
					ocx.Enabled = value;
				}
			}
		}

		[
			Browsable(true),
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-512),
			ComAliasName("stdole.StdFont")
		]
		public override System.Drawing.Font Font
		{
			// Like Enabled, the font is kept on the base control and sent to the ActiveX control.
			get
			{
				// The control's font arrives as an OLE IFont and is converted with
				// GetFontFromIFont; the setter casts the converted font to stdole.StdFont.
				if ((null != ocx) && PropsValid())
				{
					return GetFontFromIFont(ocx.Font);
				}
				else
				{
					return base.Font;
				}
			}
			set
			{
				base.Font = value;
				if (null != ocx)
				{
					ocx.Font = (stdole.StdFont)GetIFontFromFont(value);
				}
			}
		}


		/// <summary>
		/// Same fallback and forwarding rules as BackColor, applied to the foreground color.
		/// </summary>
		[
			Browsable(true),
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-513),
			ComAliasName("System.UInt32")
		]
		public override Color ForeColor
		{
			get
			{
				if ((null != ocx) && PropsValid())
				{
					return GetColorFromOleColor(ocx.ForeColor);
				}
				else
				{
					return base.ForeColor;
				}
			}
			set
			{
				base.ForeColor = value;
				if (null != ocx)
				{
					ocx.ForeColor = GetOleColorFromColor(value);
				}
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(10)
		]
		public virtual bool Locked
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("Locked", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return ocx.Locked;
			}
			set
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("Locked", AxHost.ActiveXInvokeKind.PropertySet);
				}

				ocx.Locked = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(504)
		]
		public virtual Microsoft.Office.Interop.Outlook.OlMatchEntry MatchEntry
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("MatchEntry", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return ocx.MatchEntry;
			}
			set
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("MatchEntry", AxHost.ActiveXInvokeKind.PropertySet);
				}

				ocx.MatchEntry = value;
			}
		}

		/// <summary>
		/// Converts between an Image and the control's OLE picture in both directions, and throws
		/// while ocx is null.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-522),
			ComAliasName("stdole.StdPicture")
		]
		public virtual System.Drawing.Image MouseIcon
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return GetPictureFromIPicture(ocx.MouseIcon);
			}
			set
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
				}

				ocx.MouseIcon = (StdPicture)GetIPictureFromPicture(value);
			}
		}


		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-521)
		]
		public virtual Microsoft.Office.Interop.Outlook.OlMousePointer MousePointer
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return ocx.MousePointer;
			}
			set
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
				}

				ocx.MousePointer = value;
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-532)
		]
		public virtual Microsoft.Office.Interop.Outlook.OlMultiSelect MultiSelect
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("MultiSelect", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return ocx.MultiSelect;
			}
			set
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("MultiSelect", AxHost.ActiveXInvokeKind.PropertySet);
				}

				ocx.MultiSelect = value;
			}
		}

		/// <summary>
		/// Same ambient pattern: base.Text is always updated, and the control's text is returned
		/// only once ocx is set and PropsValid() holds.
		/// </summary>
		[
			Browsable(true),
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-517)
		]
		public override string Text
		{
			get
			{
				if ((null != ocx) && PropsValid())
				{
					return ocx.Text;
				}
				else
				{
					return base.Text;
				}
			}
			set
			{
				base.Text = value;
				if (null != ocx)
				{
					ocx.Text = value;
				}
			}
		}

		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(10004)
		]
		public virtual Microsoft.Office.Interop.Outlook.OlTextAlign TextAlign
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("TextAlign", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return ocx.TextAlign;
			}
			set
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("TextAlign", AxHost.ActiveXInvokeKind.PropertySet);
				}

				ocx.TextAlign = value;
			}
		}

		/// <summary>
		/// The index passes straight through; any range checking is left to the control.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(611)
		]
		public virtual int TopIndex
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("TopIndex", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return ocx.TopIndex;
			}
			set
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("TopIndex", AxHost.ActiveXInvokeKind.PropertySet);
				}

				ocx.TopIndex = value;
			}
		}

		/// <summary>
		/// DispId(0) makes this the control's default member; the object passes through in both
		/// directions with no conversion.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(0)
		]
		public virtual object Value
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return ocx.Value;
			}
			set
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
				}

				ocx.Value = value;
			}
		}

		/// <summary>
		/// Like TopIndex, the integer is not checked here before it reaches the control.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-526)
		]
		public virtual int ListIndex
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("ListIndex", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return ocx.ListIndex;
			}
			set
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("ListIndex", AxHost.ActiveXInvokeKind.PropertySet);
				}

				ocx.ListIndex = value;
			}
		}

		/// <summary>
		/// Read-only here: only a getter is exposed.
		/// </summary>
		[
			DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			DispId(-531)
		]
		public virtual int ListCount
		{
			get
			{
				if (null == ocx)
				{
					throw new AxHost.InvalidActiveXStateException("ListCount", AxHost.ActiveXInvokeKind.PropertyGet);
				}

				return ocx.ListCount;
			}
		}

		/// <summary>
		/// These are field-like events, so the compiler supplies the add and remove accessors. Each
		/// Raise method below invokes the event directly.
		/// </summary>
		public event System.EventHandler ClickEvent;

		public event System.EventHandler DoubleClickEvent;

		public event OlkListBoxEvents_MouseDownEventHandler MouseDownEvent;

		public event OlkListBoxEvents_MouseMoveEventHandler MouseMoveEvent;

		public event OlkListBoxEvents_MouseUpEventHandler MouseUpEvent;

		public event System.EventHandler EnterEvent;

		/// <summary>
		/// Exit and BeforeUpdate hand their handlers an object with a writable cancel field, which
		/// the multicaster copies back to the control.
		/// </summary>
		public event OlkListBoxEvents_ExitEventHandler Exit;

		public event OlkListBoxEvents_KeyDownEventHandler KeyDownEvent;

		public event OlkListBoxEvents_KeyPressEventHandler KeyPressEvent;

		public event OlkListBoxEvents_KeyUpEventHandler KeyUpEvent;

		public event System.EventHandler Change;

		public event System.EventHandler AfterUpdate;

		public event OlkListBoxEvents_BeforeUpdateEventHandler BeforeUpdate;
		/// <summary>
		/// The index is forwarded unchecked and the control's string is returned as is.
		/// </summary>
		public virtual string GetItem(int index)
		{
			if (null == ocx)
			{
				throw new AxHost.InvalidActiveXStateException("GetItem", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.GetItem(index);
		}

		public virtual void SetItem(int index, string item)
		{
			if (null == ocx)
			{
				throw new AxHost.InvalidActiveXStateException("SetItem", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetItem(index, item);
		}

		/// <summary>
		/// Returns the control's selection state for the given row; the index is forwarded
		/// unchecked.
		/// </summary>
		public virtual Boolean GetSelected(int index)
		{
			if (null == ocx)
			{
				throw new AxHost.InvalidActiveXStateException("GetSelected", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.GetSelected(index);
		}

		public virtual void SetSelected(int index, bool selected)
		{
			if (null == ocx)
			{
				throw new AxHost.InvalidActiveXStateException("SetSelected", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetSelected(index, selected);
		}

		public virtual void Copy()
		{
			if (null == ocx)
			{
				throw new AxHost.InvalidActiveXStateException("Copy", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Copy();
		}

		public virtual void Clear()
		{
			if (null == ocx)
			{
				throw new AxHost.InvalidActiveXStateException("Clear", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Clear();
		}

		/// <summary>
		/// Calls the interface's AddItem through reflection so that System.Reflection.Missing.Value
		/// can be passed as the index, leaving that argument out of the COM call. Exceptions thrown
		/// by the control arrive wrapped in TargetInvocationException. The two-argument overload
		/// calls ocx directly, so its exceptions are not wrapped.
		/// </summary>
		public virtual void AddItem(string itemText)
		{
			if (null == ocx)
			{
				throw new AxHost.InvalidActiveXStateException("AddItem", AxHost.ActiveXInvokeKind.MethodInvoke);
			}

			object[] args =
				new object[] { itemText, System.Reflection.Missing.Value };
			Type listBoxType = typeof(Microsoft.Office.Interop.Outlook._OlkListBox);
			MethodInfo addItem = listBoxType.GetMethod("AddItem");
			addItem.Invoke(ocx, args);
		}

		/// <summary>
		/// The caller's index is passed as an object without any conversion.
		/// </summary>
		public virtual void AddItem(string itemText, object index)
		{
			if (null == ocx)
			{
				throw new AxHost.InvalidActiveXStateException("AddItem", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AddItem(itemText, index);
		}

		public virtual void RemoveItem(int index)
		{
			if (null == ocx)
			{
				throw new AxHost.InvalidActiveXStateException("RemoveItem", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.RemoveItem(index);
		}
		/// <summary>
		/// Connects the multicaster to the control's OlkListBoxEvents connection point, which needs
		/// ocx to be set. Any exception is swallowed, and cookie then stays null, so none of the
		/// thirteen events reach their handlers.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				eventMulticaster = new  AxOlkListBoxEventMulticaster(this);
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(Microsoft.Office.Interop.Outlook.OlkListBoxEvents));
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// Exceptions are swallowed, including the one thrown when cookie is null because
		/// CreateSink failed.
		/// </summary>
		protected override void DetachSink()
		{
			try
			{
				cookie.Disconnect();
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// If the cast throws, ocx stays null: the strict wrappers then throw, and the ambient
		/// properties keep using their base values.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				ocx = (Microsoft.Office.Interop.Outlook._OlkListBox)GetOcx();
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// The sender is this wrapper. With no handlers the event field is null and nothing
		/// happens.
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

		internal void RaiseOnMouseDownEvent(object sender, OlkListBoxEvents_MouseDownEvent e)
		{
			if (MouseDownEvent != null)
				MouseDownEvent(sender, e);
		}

		internal void RaiseOnMouseMoveEvent(object sender, OlkListBoxEvents_MouseMoveEvent e)
		{
			if (MouseMoveEvent != null)
				MouseMoveEvent(sender, e);
		}

		internal void RaiseOnMouseUpEvent(object sender, OlkListBoxEvents_MouseUpEvent e)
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
		/// Handlers receive the same object that the multicaster reads back afterwards, so setting
		/// e.cancel here is how a cancellation reaches the control.
		/// </summary>
		internal void RaiseOnExit(object sender, OlkListBoxEvents_ExitEvent e)
		{
			if (Exit != null)
				Exit(sender, e);
		}

		internal void RaiseOnKeyDownEvent(object sender, OlkListBoxEvents_KeyDownEvent e)
		{
			if (KeyDownEvent != null)
				KeyDownEvent(sender, e);
		}

		internal void RaiseOnKeyPressEvent(object sender, OlkListBoxEvents_KeyPressEvent e)
		{
			if (KeyPressEvent != null)
				KeyPressEvent(sender, e);
		}

		/// <summary>
		/// Handlers can overwrite e.keyCode; the multicaster returns it to the control.
		/// </summary>
		internal void RaiseOnKeyUpEvent(object sender, OlkListBoxEvents_KeyUpEvent e)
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
		/// As with Exit, e.cancel as it stands after every handler has run is the value returned to
		/// the control.
		/// </summary>
		internal void RaiseOnBeforeUpdate(object sender, OlkListBoxEvents_BeforeUpdateEvent e)
		{
			if (BeforeUpdate != null)
				BeforeUpdate(sender, e);
		}
	}
}
