/*
 * Declares the .NET side of a COM button control. ButtonClass and the Button interface stand for
 * the control object, _Button lists its properties and methods, and __Button is the dispatch
 * interface the control calls to raise events. When a .NET client adds a handler to a Button
 * event, the interop runtime sends it to a __Button_EventProvider built over the control's
 * IConnectionPointContainer. On the first add the provider looks up the connection point, and for
 * each handler it advises a new __Button_SinkHelper that holds that one delegate and its cookie.
 * Removing the last handler, or calling Dispose, unadvises the sinks and releases the connection
 * point, and the next add starts again from Init.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Threading;

namespace MyHoverButton
{
	/// <summary>
	/// No member has a .NET body: every one is extern, so the runtime forwards each call to the COM
	/// object created for this class's Guid. The events go through __Button_Event to the event
	/// provider.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("MyHoverButton.__Button\0\0"), Guid("BB580800-DBD2-11D3-87C1-4C980CC10374"), TypeLibType(TypeLibTypeFlags.FControl), ComImport]
	public class ButtonClass : _Button, Button, __Button_Event
	{
		/// <summary>
		/// The COM result comes back as a VARIANT (UnmanagedType.Struct on an object) and arrives
		/// unpacked into a .NET object.
		/// </summary>
		[DispId(1610809366), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object StopHover();
		[MethodImpl(MethodImplOptions.InternalCall), DispId(-552)]
		public virtual extern void AboutBox();
		/// <summary>
		/// Strings cross as BSTRs in both directions, and the DispIds match those on _Button.
		/// </summary>
		[DispId(1745027072)]
		public virtual extern string Caption { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027073)]
		public virtual extern string DownCaption { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027074)]
		public virtual extern string HoverCaption { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
		/// <summary>
		/// Pictures cross as COM interface pointers (UnmanagedType.Interface), so the control and
		/// the caller both refer to the same picture object.
		/// </summary>
		[DispId(1745027075)]
		public virtual extern stdole.StdPicture MouseIcon { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027076)]
		public virtual extern VBRUN.MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027077)]
		public virtual extern stdole.StdPicture DownPicture { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027078)]
		public virtual extern stdole.StdPicture DisabledPicture { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027079)]
		public virtual extern stdole.StdPicture HoverPicture { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027080)]
		public virtual extern stdole.StdPicture Picture { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027081)]
		public virtual extern stdole.StdFont Font { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027082)]
		public virtual extern bool Enabled { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// ComAliasName only keeps the type library's OLE_COLOR name. In .NET the value is a raw
		/// uint, and nothing here converts it to or from any color type.
		/// </summary>
		[DispId(1745027083), ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint BackColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027084), ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint DownBackColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027085), ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint HoverBackColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// Adding or removing a handler here reaches __Button_EventProvider through __Button_Event;
		/// this class holds no delegate fields of its own.
		/// </summary>
		public virtual extern event __Button_ClickEventHandler Click;
		public virtual extern event __Button_KeyDownEventHandler KeyDown;
		public virtual extern event __Button_KeyPressEventHandler KeyPress;
		public virtual extern event __Button_KeyUpEventHandler KeyUp;
		public virtual extern event __Button_MouseDownEventHandler MouseDown;
		public virtual extern event __Button_MouseMoveEventHandler MouseMove;
		public virtual extern event __Button_MouseUpEventHandler MouseUp;
	}
	/// <summary>
	/// The coclass interface: _Button's members and __Button's events on one type. "new Button()"
	/// creates ButtonClass.
	/// </summary>
	[ComImport, Guid("BB5807FF-DBD2-11D3-87C1-4C980CC10374"), CoClass(typeof(ButtonClass))]
	public interface Button : _Button, __Button_Event
	{
	}
	/// <summary>
	/// One .NET event per __Button method; __Button_EventProvider serves them through the
	/// control's __Button connection point.
	/// </summary>
	[ComEventInterface(typeof(__Button), typeof(__Button_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
	public interface __Button_Event
	{
		/// <summary>
		/// Each event has the same name as a __Button method, and its delegate type has the same
		/// parameters as that method.
		/// </summary>
		event __Button_ClickEventHandler Click;
		event __Button_KeyDownEventHandler KeyDown;
		event __Button_KeyPressEventHandler KeyPress;
		event __Button_KeyUpEventHandler KeyUp;
		event __Button_MouseDownEventHandler MouseDown;
		event __Button_MouseMoveEventHandler MouseMove;
		event __Button_MouseUpEventHandler MouseUp;
	}
	/// <summary>
	/// This dispatch-only interface is what the control calls Invoke on, with DispIds 1 to 7.
	/// __Button_SinkHelper implements it so that those calls land in .NET code.
	/// </summary>
	[ComImport, Guid("BB580801-DBD2-11D3-87C1-4C980CC10374"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface __Button
	{
		[DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Click();
		[DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyDown([In, Out] ref short KeyCode, [In, Out] ref short Shift);
		[DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyPress([In, Out] ref short KeyAscii);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
		void KeyUp([In, Out] ref short KeyCode, [In, Out] ref short Shift);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
		void MouseDown([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
		void MouseMove([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
		[DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MouseUp([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
	}
	/// <summary>
	/// Each add_* call on the provider creates one of these sinks, and sets only the delegate field
	/// for its own event. The same class therefore serves all seven events, and on any given
	/// instance the unused fields stay null.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
	public sealed class __Button_SinkHelper : __Button
	{
		/// <summary>
		/// The fields are public so that the provider can set and compare them directly; each one
		/// is read back only by the matching dispatch method below.
		/// </summary>
		public __Button_ClickEventHandler m_ClickDelegate;
		public __Button_KeyDownEventHandler m_KeyDownDelegate;
		public __Button_KeyPressEventHandler m_KeyPressDelegate;
		public __Button_KeyUpEventHandler m_KeyUpDelegate;
		public __Button_MouseDownEventHandler m_MouseDownDelegate;
		public __Button_MouseMoveEventHandler m_MouseMoveDelegate;
		public __Button_MouseUpEventHandler m_MouseUpDelegate;
		/// <summary>
		/// Holds the cookie that Advise returned. Removal and Finalize pass it to Unadvise to
		/// detach exactly this sink.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// The connection point calls every advised sink for every event. A sink whose delegate for
		/// this event is null does nothing, so each subscribed handler runs once per raise.
		/// </summary>
		public void Click()
		{
			if (m_ClickDelegate != null)
			{
				m_ClickDelegate();
			}
		}
		/// <summary>
		/// Passes the caller's references straight through, so a handler that changes KeyCode or
		/// Shift changes the values the caller sees.
		/// </summary>
		public void KeyDown(ref short KeyCode, ref short Shift)
		{
			if (m_KeyDownDelegate != null)
			{
				m_KeyDownDelegate(ref KeyCode, ref Shift);
			}
		}
		public void KeyPress(ref short KeyAscii)
		{
			if (m_KeyPressDelegate != null)
			{
				m_KeyPressDelegate(ref KeyAscii);
			}
		}
		public void KeyUp(ref short KeyCode, ref short Shift)
		{
			if (m_KeyUpDelegate != null)
			{
				m_KeyUpDelegate(ref KeyCode, ref Shift);
			}
		}
		/// <summary>
		/// X and Y are handed on as references, like the button and Shift values, so a handler's
		/// writes reach the caller too.
		/// </summary>
		public void MouseDown(ref short Button, ref short Shift, ref float X, ref float Y)
		{
			if (m_MouseDownDelegate != null)
			{
				m_MouseDownDelegate(ref Button, ref Shift, ref X, ref Y);
			}
		}
		public void MouseMove(ref short Button, ref short Shift, ref float X, ref float Y)
		{
			if (m_MouseMoveDelegate != null)
			{
				m_MouseMoveDelegate(ref Button, ref Shift, ref X, ref Y);
			}
		}
		public void MouseUp(ref short Button, ref short Shift, ref float X, ref float Y)
		{
			if (m_MouseUpDelegate != null)
			{
				m_MouseUpDelegate(ref Button, ref Shift, ref X, ref Y);
			}
		}
		/// <summary>
		/// The constructor is internal, so only code in this assembly, meaning the provider,
		/// creates sinks. The explicit assignments equal the field defaults: no cookie and no
		/// handler.
		/// </summary>
		internal __Button_SinkHelper()
		{
			m_dwCookie = 0;
			m_ClickDelegate = null;
			m_KeyDownDelegate = null;
			m_KeyPressDelegate = null;
			m_KeyUpDelegate = null;
			m_MouseDownDelegate = null;
			m_MouseMoveDelegate = null;
			m_MouseUpDelegate = null;
		}
	}
	/// <summary>
	/// The delegates are hidden from COM. Their parameter lists mirror the __Button methods one for
	/// one, which is what lets the sink forward the references unchanged.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Button_ClickEventHandler();
	[ComVisible(false)]
	public delegate void __Button_KeyDownEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);
	[ComVisible(false)]
	public delegate void __Button_KeyPressEventHandler([In, Out] ref short KeyAscii);
	[ComVisible(false)]
	public delegate void __Button_KeyUpEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);
	[ComVisible(false)]
	public delegate void __Button_MouseDownEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
	[ComVisible(false)]
	public delegate void __Button_MouseMoveEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
	[ComVisible(false)]
	public delegate void __Button_MouseUpEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
	/// <summary>
	/// Button declares this same Guid, so asking the object for Button asks for this interface.
	/// </summary>
	[ComImport, Guid("BB5807FF-DBD2-11D3-87C1-4C980CC10374"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface _Button
	{
		/// <summary>
		/// The properties the wrapper AxButton reads and writes, in DispId order; the DispIds are the
		/// ones AxButton declares on its own properties.
		/// </summary>
		[DispId(1745027072)]
		string Caption { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027073)]
		string DownCaption { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027074)]
		string HoverCaption { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027075)]
		stdole.StdPicture MouseIcon { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027076)]
		VBRUN.MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027077)]
		stdole.StdPicture DownPicture { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027078)]
		stdole.StdPicture DisabledPicture { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027079)]
		stdole.StdPicture HoverPicture { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027080)]
		stdole.StdPicture Picture { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027081)]
		stdole.StdFont Font { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(1745027082)]
		bool Enabled { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027083), ComAliasName("stdole.OLE_COLOR")]
		uint BackColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027084), ComAliasName("stdole.OLE_COLOR")]
		uint DownBackColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027085), ComAliasName("stdole.OLE_COLOR")]
		uint HoverBackColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// Same method as ButtonClass.StopHover, and the VARIANT result is marshalled the same way.
		/// </summary>
		[DispId(1610809366), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object StopHover();
		[MethodImpl(MethodImplOptions.InternalCall), DispId(-552)]
		void AboutBox();
	}
	internal sealed partial class __Button_EventProvider : __Button_Event, IDisposable
	{
		/// <summary>
		/// Set once, by the constructor, and kept for the provider's lifetime so that Init can run
		/// again after a full disconnect.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds the advised sinks in the order they were added. Init creates it alongside
		/// m_ConnectionPoint, and removing the last sink or calling Finalize sets both back to
		/// null, so whenever m_ConnectionPoint is non-null this list is too.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means no connection: nothing has been added yet, or the last handler was removed.
		/// The add_* methods test it to decide whether to call Init.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Looks up the control's connection point for the interface named by iid, then starts an
		/// empty sink list. If FindConnectionPoint throws, neither field is assigned, and the next
		/// add calls Init again.
		/// </summary>
		private void Init()
		{
			IConnectionPoint connectionPoint = null;
			Guid iid = new Guid(new byte[]
			{
				1,
				8,
				88,
				187,
				210,
				219,
				211,
				17,
				135,
				193,
				76,
				152,
				12,
				193,
				3,
				116
			});
			this.m_ConnectionPointContainer.FindConnectionPoint(ref iid, out connectionPoint);
			this.m_ConnectionPoint = connectionPoint;
			// The list is replaced rather than cleared. Init runs only while m_ConnectionPoint is
			// null, and at that point the list is already null or belongs to a connection that is
			// gone.
			this.m_aEventSinkHelpers = new ArrayList();
		}
		/// <summary>
		/// Holds the lock on this object for the whole add. The steps are: connect if needed, make
		/// a sink, advise it, record the cookie and delegate, and list it. For example, the first
		/// add runs Init and leaves one listed sink, and a second add skips Init and leaves two.
		/// Adding the same delegate twice makes two sinks, so it runs twice per click.
		/// </summary>
		public void add_Click(__Button_ClickEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__Button_SinkHelper helper = new __Button_SinkHelper();
				int dwCookie;
				// If Advise throws, the sink is never listed, and the finally block still releases
				// the lock.
				this.m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
				helper.m_ClickDelegate = value;
				this.m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Finds the first sink whose Click delegate Equals value (same target and method), removes
		/// and unadvises it, and disconnects once no sinks remain. An unknown or already-removed
		/// delegate leaves everything unchanged.
		/// </summary>
		public void remove_Click(__Button_ClickEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				// A null list means nothing is subscribed, so there is nothing to remove.
				if (this.m_aEventSinkHelpers != null)
				{
					// count is taken before removal and covers sinks for all events, not just
					// Click. For example, with one Click sink and one KeyDown sink, removing Click
					// sees count 2 and keeps the connection open for KeyDown.
					int count = this.m_aEventSinkHelpers.Count;
					int i = 0;
					if (0 < count)
					{
						while (true)
						{
							__Button_SinkHelper helper = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
							if (helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(value))
							{
								break;
							}
							i++;
							if (i >= count)
							{
								// Returning from inside the try still runs the finally block, so
								// the lock is released even when no sink matches.
								return;
							}
						}
						__Button_SinkHelper found = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
						this.m_aEventSinkHelpers.RemoveAt(i);
						// Unadvise has to run before the release below, because the connection
						// point cannot be used once it is released.
						this.m_ConnectionPoint.Unadvise(found.m_dwCookie);
						// count of 1 or less means the list has just become empty. Releasing the
						// connection point and nulling both fields makes the next add call Init
						// again.
						if (count <= 1 && this.m_ConnectionPoint != null)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as add_Click, but fills m_KeyDownDelegate, so the new sink reacts
		/// only to KeyDown.
		/// </summary>
		public void add_KeyDown(__Button_KeyDownEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__Button_SinkHelper helper = new __Button_SinkHelper();
				int dwCookie;
				this.m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
				helper.m_KeyDownDelegate = value;
				this.m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same search and teardown as remove_Click, matching on m_KeyDownDelegate.
		/// Removal only disconnects when the last sink of any event is gone.
		/// </summary>
		public void remove_KeyDown(__Button_KeyDownEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int i = 0;
					if (0 < count)
					{
						while (true)
						{
							__Button_SinkHelper helper = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
							if (helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(value))
							{
								break;
							}
							i++;
							if (i >= count)
							{
								return;
							}
						}
						__Button_SinkHelper found = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
						this.m_aEventSinkHelpers.RemoveAt(i);
						this.m_ConnectionPoint.Unadvise(found.m_dwCookie);
						if (count <= 1 && this.m_ConnectionPoint != null)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as add_Click, filling m_KeyPressDelegate.
		/// </summary>
		public void add_KeyPress(__Button_KeyPressEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__Button_SinkHelper helper = new __Button_SinkHelper();
				int dwCookie;
				this.m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
				helper.m_KeyPressDelegate = value;
				this.m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as remove_Click, matching on m_KeyPressDelegate. Only the first
		/// matching sink is removed, so a delegate added twice needs two removals.
		/// </summary>
		public void remove_KeyPress(__Button_KeyPressEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int i = 0;
					if (0 < count)
					{
						while (true)
						{
							__Button_SinkHelper helper = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
							if (helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(value))
							{
								break;
							}
							i++;
							if (i >= count)
							{
								return;
							}
						}
						__Button_SinkHelper found = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
						this.m_aEventSinkHelpers.RemoveAt(i);
						this.m_ConnectionPoint.Unadvise(found.m_dwCookie);
						if (count <= 1 && this.m_ConnectionPoint != null)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as add_Click, filling m_KeyUpDelegate.
		/// </summary>
		public void add_KeyUp(__Button_KeyUpEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__Button_SinkHelper helper = new __Button_SinkHelper();
				int dwCookie;
				this.m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
				helper.m_KeyUpDelegate = value;
				this.m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as remove_Click, matching on m_KeyUpDelegate.
		/// </summary>
		public void remove_KeyUp(__Button_KeyUpEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int i = 0;
					if (0 < count)
					{
						while (true)
						{
							__Button_SinkHelper helper = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
							if (helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(value))
							{
								break;
							}
							i++;
							if (i >= count)
							{
								return;
							}
						}
						__Button_SinkHelper found = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
						this.m_aEventSinkHelpers.RemoveAt(i);
						this.m_ConnectionPoint.Unadvise(found.m_dwCookie);
						if (count <= 1 && this.m_ConnectionPoint != null)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as add_Click, filling m_MouseDownDelegate.
		/// </summary>
		public void add_MouseDown(__Button_MouseDownEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__Button_SinkHelper helper = new __Button_SinkHelper();
				int dwCookie;
				this.m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
				helper.m_MouseDownDelegate = value;
				this.m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as remove_Click, matching on m_MouseDownDelegate.
		/// </summary>
		public void remove_MouseDown(__Button_MouseDownEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int i = 0;
					if (0 < count)
					{
						while (true)
						{
							__Button_SinkHelper helper = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
							if (helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(value))
							{
								break;
							}
							i++;
							if (i >= count)
							{
								return;
							}
						}
						__Button_SinkHelper found = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
						this.m_aEventSinkHelpers.RemoveAt(i);
						this.m_ConnectionPoint.Unadvise(found.m_dwCookie);
						if (count <= 1 && this.m_ConnectionPoint != null)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as add_Click, filling m_MouseMoveDelegate. Each handler still
		/// costs its own Advise, and its own call from the control on every event.
		/// </summary>
		public void add_MouseMove(__Button_MouseMoveEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__Button_SinkHelper helper = new __Button_SinkHelper();
				int dwCookie;
				this.m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
				helper.m_MouseMoveDelegate = value;
				this.m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as remove_Click, matching on m_MouseMoveDelegate.
		/// </summary>
		public void remove_MouseMove(__Button_MouseMoveEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int i = 0;
					if (0 < count)
					{
						while (true)
						{
							__Button_SinkHelper helper = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
							if (helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(value))
							{
								break;
							}
							i++;
							if (i >= count)
							{
								return;
							}
						}
						__Button_SinkHelper found = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
						this.m_aEventSinkHelpers.RemoveAt(i);
						this.m_ConnectionPoint.Unadvise(found.m_dwCookie);
						if (count <= 1 && this.m_ConnectionPoint != null)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as add_Click, filling m_MouseUpDelegate.
		/// </summary>
		public void add_MouseUp(__Button_MouseUpEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__Button_SinkHelper helper = new __Button_SinkHelper();
				int dwCookie;
				this.m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
				helper.m_MouseUpDelegate = value;
				this.m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as remove_Click, matching on m_MouseUpDelegate.
		/// </summary>
		public void remove_MouseUp(__Button_MouseUpEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int i = 0;
					if (0 < count)
					{
						while (true)
						{
							__Button_SinkHelper helper = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
							if (helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(value))
							{
								break;
							}
							i++;
							if (i >= count)
							{
								return;
							}
						}
						__Button_SinkHelper found = (__Button_SinkHelper)this.m_aEventSinkHelpers[i];
						this.m_aEventSinkHelpers.RemoveAt(i);
						this.m_ConnectionPoint.Unadvise(found.m_dwCookie);
						if (count <= 1 && this.m_ConnectionPoint != null)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Only stores the container; no connection is made until the first handler is added. The
		/// cast queries the COM object, so an object without IConnectionPointContainer fails here
		/// with an InvalidCastException.
		/// </summary>
		public __Button_EventProvider(object RCWFromCP)
		{
			this.m_ConnectionPointContainer = (IConnectionPointContainer)RCWFromCP;
		}
		/// <summary>
		/// After Dispose, m_ConnectionPoint is null, so a second Dispose does nothing, and a later
		/// add reconnects through Init using the container that was kept.
		/// </summary>
		public void Dispose()
		{
			this.Finalize();
			GC.SuppressFinalize(this);
		}
	}
	/// <summary>
	/// The __Button_Event events map onto the add_* and remove_* methods above.
	/// </summary>
	internal sealed partial class __Button_EventProvider
	{
		/// <summary>
		/// These are explicit implementations, so the events are reached only through
		/// __Button_Event, which is the path the interop runtime uses.
		/// </summary>
		event __Button_ClickEventHandler __Button_Event.Click { add { add_Click(value); } remove { remove_Click(value); } }
		event __Button_KeyDownEventHandler __Button_Event.KeyDown { add { add_KeyDown(value); } remove { remove_KeyDown(value); } }
		event __Button_KeyPressEventHandler __Button_Event.KeyPress { add { add_KeyPress(value); } remove { remove_KeyPress(value); } }
		event __Button_KeyUpEventHandler __Button_Event.KeyUp { add { add_KeyUp(value); } remove { remove_KeyUp(value); } }
		event __Button_MouseDownEventHandler __Button_Event.MouseDown { add { add_MouseDown(value); } remove { remove_MouseDown(value); } }
		event __Button_MouseMoveEventHandler __Button_Event.MouseMove { add { add_MouseMove(value); } remove { remove_MouseMove(value); } }
		event __Button_MouseUpEventHandler __Button_Event.MouseUp { add { add_MouseUp(value); } remove { remove_MouseUp(value); } }
		/// <summary>
		/// Unadvises every sink still advised and releases the connection point, as removing the
		/// last handler does. Dispose calls it; it is a plain method, not the GC's finalizer (C#
		/// lets no code call that one).
		/// </summary>
#pragma warning disable CS0465 // Dispose calls this by name; C# lets no class override object.Finalize.
		private void Finalize()
#pragma warning restore CS0465
		{
			// Takes the same lock as the add_* and remove_* methods, so a teardown cannot
			// interleave with an add or remove on another thread.
			Monitor.Enter(this);
			try
			{
				// Testing m_ConnectionPoint alone is enough, because Init sets the list together
				// with it, and both are nulled together.
				if (this.m_ConnectionPoint != null)
				{
					// Every listed sink is unadvised by its own cookie before the connection point
					// is released.
					foreach (__Button_SinkHelper sink in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
					}
					Marshal.ReleaseComObject(this.m_ConnectionPoint);
					this.m_ConnectionPoint = null;
					// Dropping the list leaves the sinks unreferenced by the provider, and a later
					// add starts a fresh list in Init.
					this.m_aEventSinkHelpers = null;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
	}
}
