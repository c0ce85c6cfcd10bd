/*
 * Wraps a COM movie-player control for .NET and connects .NET handlers to the events a COM source
 * raises through connection points. MoviePlayerClass has no managed bodies: its methods and events
 * are extern, and the runtime forwards calls to the COM object. _DMoviePlayerEvents_EventProvider
 * takes a source object as an IConnectionPointContainer and finds the connection point for the
 * event interface on first subscription. For each handler added, it creates and advises a separate
 * _DMoviePlayerEvents_SinkHelper and keeps it with its cookie in a list. The source calls every
 * event method on every advised sink, and each sink forwards only the event whose delegate it
 * holds. Removing the last handler, or calling Dispose, releases the connection point and clears
 * the list, so a later subscription starts over with Init.
 */
namespace MOVIEPLAYERLib {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// Object handed to IConnectionPoint.Advise as the event sink; it implements
    /// _DMoviePlayerEvents so the source can call its methods. Each add method of the provider sets
    /// only one of its delegate fields, so a sink made for Click ignores OnCompleted, MouseMove and
    /// the rest when the source calls them. It is hidden from type-library browsers and has no
    /// class interface, so COM reaches it only through the event interface.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DMoviePlayerEvents_SinkHelper : _DMoviePlayerEvents {
        /// <summary>
        /// Cookie returned by Advise for this sink; the provider passes it back to Unadvise on
        /// removal or teardown. It stays 0 until Advise has returned.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Each event method checks its own delegate, because a sink advised for another event
        /// still receives this call. Example: after one Click handler and one OnCompleted handler
        /// are added, two sinks are advised; completion calls OnCompleted on both, and only the
        /// second invokes a handler.
        /// </summary>
        public void OnCompleted() {
            if (m_OnCompletedDelegate != null)
                m_OnCompletedDelegate();
        }

        public void DblClick() {
            if (m_DblClickDelegate != null)
                m_DblClickDelegate();
        }

        public void Click() {
            if (m_ClickDelegate != null)
                m_ClickDelegate();
        }

        /// <summary>
        /// Mouse arguments pass through unchanged, Button and Shift as short and X and Y as int, in
        /// the order the source sends them.
        /// </summary>
        public void MouseMove(short Button, short Shift, int X, int Y) {
            if (m_MouseMoveDelegate != null)
                m_MouseMoveDelegate(Button, Shift, X, Y);
        }

        public void MouseDown(short Button, short Shift, int X, int Y) {
            if (m_MouseDownDelegate != null)
                m_MouseDownDelegate(Button, Shift, X, Y);
        }

        public void MouseUp(short Button, short Shift, int X, int Y) {
            if (m_MouseUpDelegate != null)
                m_MouseUpDelegate(Button, Shift, X, Y);
        }

        /// <summary>
        /// Hands the position as a double and the time as a string straight to the handler; no
        /// conversion or formatting is done here.
        /// </summary>
        public void OnPlaying(double dCurPos, string strTime) {
            if (m_OnPlayingDelegate != null)
                m_OnPlayingDelegate(dCurPos, strTime);
        }
        /// <summary>
        /// The delegate fields are public so the provider can set one at subscribe time and compare
        /// it at unsubscribe time; null means this sink was not made for that event.
        /// </summary>
        public _DMoviePlayerEvents_OnCompletedEventHandler m_OnCompletedDelegate;

        public _DMoviePlayerEvents_DblClickEventHandler m_DblClickDelegate;

        public _DMoviePlayerEvents_ClickEventHandler m_ClickDelegate;

        public _DMoviePlayerEvents_MouseMoveEventHandler m_MouseMoveDelegate;

        public _DMoviePlayerEvents_MouseDownEventHandler m_MouseDownDelegate;

        public _DMoviePlayerEvents_MouseUpEventHandler m_MouseUpDelegate;

        public _DMoviePlayerEvents_OnPlayingEventHandler m_OnPlayingDelegate;
        /// <summary>
        /// Internal, so only this assembly creates sinks; each starts with cookie 0 and no
        /// delegates, and the provider sets one delegate after Advise.
        /// </summary>
        internal _DMoviePlayerEvents_SinkHelper() {
            m_dwCookie = 0;
            m_OnCompletedDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseDownDelegate = null;
            m_MouseUpDelegate = null;
            m_OnPlayingDelegate = null;
        }
    }
    
    /// <summary>
    /// Implements the event interface for a COM source by managing connection-point subscriptions.
    /// m_ConnectionPoint and m_aEventSinkHelpers are set together and cleared together: both are
    /// null before the first add, after the last remove and after Dispose. Every add, remove and
    /// teardown takes lock(this), so Init, Advise, Unadvise and list changes on one provider never
    /// interleave.
    /// </summary>
    internal sealed class _DMoviePlayerEvents_EventProvider : _DMoviePlayerEvents_Event, IDisposable {
        /// <summary>
        /// Source object given to the constructor; it is kept for the provider's life so Init can
        /// run again after the connection point was released.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one sink per added handler, in the order they were added, each with its cookie and
        /// one delegate; it is null whenever no connection point is held.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Connection point for the event interface, found lazily by Init and given up through
        /// ReleaseComObject when the last sink goes.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Called only under the lock and only when m_ConnectionPoint is null. It looks up the
        /// connection point for the event interface's IID, stores it and starts a fresh, empty sink
        /// list.
        /// </summary>
        private void Init() {
            IConnectionPoint tempConnectionPoint = null;
            // IID of the event interface the sinks implement, built from its 16 bytes;
            // FindConnectionPoint is given this exact IID.
            Guid IID__DMoviePlayerEvents = new Guid(new byte[] { 
                    0x04, 0x34, 0xAA, 0x18, 0xCB, 0x79, 0x33, 0x43, 0x82, 0xCE, 0xA9, 0x81, 0x5E, 0x81, 0x15, 0xDB});
	        m_ConnectionPointContainer.FindConnectionPoint(ref IID__DMoviePlayerEvents, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
	        m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Subscribes one OnCompleted handler by ensuring a connection point exists, advising a new
        /// sink and recording it. Adding the same delegate twice advises two sinks, so the handler
        /// runs twice per event until it has been removed twice.
        /// </summary>
        public void add_OnCompleted(_DMoviePlayerEvents_OnCompletedEventHandler value)
        {
            lock(this)
            {
                // The first subscription, or the first after the connection point was released,
                // must run Init first, or Advise below would be called on null.
                if (m_ConnectionPoint == null)
                    Init();
    
                _DMoviePlayerEvents_SinkHelper helper = new _DMoviePlayerEvents_SinkHelper();
                int cookie;
                // Advise runs before the delegate is stored, so if it throws, the sink is neither
                // recorded nor given a delegate. A call the source makes between Advise and the
                // assignment below meets a null delegate and is dropped by the sink's check.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
    
                helper.m_OnCompletedDelegate = value;
                // Recording the sink is what lets the remove methods and Finalize find its cookie
                // later.
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unsubscribes one OnCompleted handler by finding the first sink whose delegate equals
        /// value, dropping it from the list and unadvising its cookie. Delegate equality compares
        /// target and method, so a new delegate for the same method on the same object matches.
        /// With no match, or no list, nothing changes.
        /// </summary>
        public void remove_OnCompleted(_DMoviePlayerEvents_OnCompletedEventHandler value)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null)
                    return;

                // count is read before any removal; it bounds the loop and, on a match, tells
                // whether this sink was the only one in the list.
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMoviePlayerEvents_SinkHelper helper = (_DMoviePlayerEvents_SinkHelper) (m_aEventSinkHelpers[i]);
                    // The null check passes over sinks made for other events, whose OnCompleted
                    // field is null.
                    if (helper.m_OnCompletedDelegate != null && helper.m_OnCompletedDelegate.Equals(value))
                    {
                        // RemoveAt shifts later entries down by one, so the loop must stop after
                        // this match rather than go on with the old index and count.
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        // count == 1 means the list is now empty of sinks of every event type, so
                        // the connection point is released and both fields return to null.
                        // Example: with one Click sink and one OnCompleted sink, removing
                        // OnCompleted sees count 2 and keeps the connection point; removing Click
                        // then sees count 1 and releases it.
                        if (count == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_OnCompleted, but the handler goes into the new sink's DblClick field.
        /// </summary>
        public void add_DblClick(_DMoviePlayerEvents_DblClickEventHandler value)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                _DMoviePlayerEvents_SinkHelper helper = new _DMoviePlayerEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;

                helper.m_DblClickDelegate = value;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Same search as remove_OnCompleted, matching only sinks whose DblClick delegate equals
        /// value.
        /// </summary>
        public void remove_DblClick(_DMoviePlayerEvents_DblClickEventHandler value)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null)
                    return;

                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMoviePlayerEvents_SinkHelper helper = (_DMoviePlayerEvents_SinkHelper) (m_aEventSinkHelpers[i]);
                    if (helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(value))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        // As in every remove method, the count here includes sinks of all event
                        // types. A DblClick removal therefore keeps the connection point while
                        // handlers for other events remain.
                        if (count == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Advises a sink that carries only a Click delegate; it is recorded after its cookie is
        /// set.
        /// </summary>
        public void add_Click(_DMoviePlayerEvents_ClickEventHandler value)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                _DMoviePlayerEvents_SinkHelper helper = new _DMoviePlayerEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;

                helper.m_ClickDelegate = value;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes the first sink whose Click delegate equals value; other sinks, including further
        /// copies of the same handler, stay advised.
        /// </summary>
        public void remove_Click(_DMoviePlayerEvents_ClickEventHandler value)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null)
                    return;

                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMoviePlayerEvents_SinkHelper helper = (_DMoviePlayerEvents_SinkHelper) (m_aEventSinkHelpers[i]);
                    if (helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(value))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        if (count == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as the other add methods, storing the handler in the sink's MouseMove field;
        /// each MouseMove handler gets its own cookie.
        /// </summary>
        public void add_MouseMove(_DMoviePlayerEvents_MouseMoveEventHandler value)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                _DMoviePlayerEvents_SinkHelper helper = new _DMoviePlayerEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;

                helper.m_MouseMoveDelegate = value;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Matches on the MouseMove field, unadvises the matched sink, and releases the connection
        /// point only if that sink was the last in the list.
        /// </summary>
        public void remove_MouseMove(_DMoviePlayerEvents_MouseMoveEventHandler value)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null)
                    return;

                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMoviePlayerEvents_SinkHelper helper = (_DMoviePlayerEvents_SinkHelper) (m_aEventSinkHelpers[i]);
                    if (helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(value))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        if (count == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Advises a new sink whose only delegate is the MouseDown handler.
        /// </summary>
        public void add_MouseDown(_DMoviePlayerEvents_MouseDownEventHandler value)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                _DMoviePlayerEvents_SinkHelper helper = new _DMoviePlayerEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;

                helper.m_MouseDownDelegate = value;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes one MouseDown sink at most per call, the earliest added one that matches.
        /// </summary>
        public void remove_MouseDown(_DMoviePlayerEvents_MouseDownEventHandler value)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null)
                    return;

                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMoviePlayerEvents_SinkHelper helper = (_DMoviePlayerEvents_SinkHelper) (m_aEventSinkHelpers[i]);
                    if (helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(value))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        if (count == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Advises a new sink whose only delegate is the MouseUp handler and records it with its
        /// cookie.
        /// </summary>
        public void add_MouseUp(_DMoviePlayerEvents_MouseUpEventHandler value)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                _DMoviePlayerEvents_SinkHelper helper = new _DMoviePlayerEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;

                helper.m_MouseUpDelegate = value;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Matches on the MouseUp field; if no sink has been recorded since the last release, it
        /// returns at once.
        /// </summary>
        public void remove_MouseUp(_DMoviePlayerEvents_MouseUpEventHandler value)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null)
                    return;

                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMoviePlayerEvents_SinkHelper helper = (_DMoviePlayerEvents_SinkHelper) (m_aEventSinkHelpers[i]);
                    if (helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(value))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        if (count == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Advises a new sink for OnPlaying; position and time strings reach the handler through
        /// that sink.
        /// </summary>
        public void add_OnPlaying(_DMoviePlayerEvents_OnPlayingEventHandler value)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                _DMoviePlayerEvents_SinkHelper helper = new _DMoviePlayerEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;

                helper.m_OnPlayingDelegate = value;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Matches on the OnPlaying field and follows the same last-sink release rule as the other
        /// remove methods.
        /// </summary>
        public void remove_OnPlaying(_DMoviePlayerEvents_OnPlayingEventHandler value)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null)
                    return;

                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMoviePlayerEvents_SinkHelper helper = (_DMoviePlayerEvents_SinkHelper) (m_aEventSinkHelpers[i]);
                    if (helper.m_OnPlayingDelegate != null && helper.m_OnPlayingDelegate.Equals(value))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        if (count == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
            
        // The interface's events, each handed to the add and remove methods above.
        event _DMoviePlayerEvents_OnCompletedEventHandler _DMoviePlayerEvents_Event.OnCompleted { add { add_OnCompleted(value); } remove { remove_OnCompleted(value); } }
        event _DMoviePlayerEvents_DblClickEventHandler _DMoviePlayerEvents_Event.DblClick { add { add_DblClick(value); } remove { remove_DblClick(value); } }
        event _DMoviePlayerEvents_ClickEventHandler _DMoviePlayerEvents_Event.Click { add { add_Click(value); } remove { remove_Click(value); } }
        event _DMoviePlayerEvents_MouseMoveEventHandler _DMoviePlayerEvents_Event.MouseMove { add { add_MouseMove(value); } remove { remove_MouseMove(value); } }
        event _DMoviePlayerEvents_MouseDownEventHandler _DMoviePlayerEvents_Event.MouseDown { add { add_MouseDown(value); } remove { remove_MouseDown(value); } }
        event _DMoviePlayerEvents_MouseUpEventHandler _DMoviePlayerEvents_Event.MouseUp { add { add_MouseUp(value); } remove { remove_MouseUp(value); } }
        event _DMoviePlayerEvents_OnPlayingEventHandler _DMoviePlayerEvents_Event.OnPlaying { add { add_OnPlaying(value); } remove { remove_OnPlaying(value); } }

        /// <summary>
        /// Casts the source to IConnectionPointContainer, so a source that does not implement it
        /// fails here with InvalidCastException rather than at the first add; no connection point
        /// is looked up yet.
        /// </summary>
        public _DMoviePlayerEvents_EventProvider(object objSource) {
            m_ConnectionPointContainer = (IConnectionPointContainer) objSource;
        }

        /// <summary>
        /// Unadvises every sink still advised and releases the connection point, as removing the
        /// last handler does. Dispose calls it; it is a plain method, not the GC's finalizer.
        /// </summary>
#pragma warning disable CS0465 // Dispose calls this by name; C# lets no class override object.Finalize.
        private void Finalize()
#pragma warning restore CS0465
        {
            lock(this)
            {
                // Null means no handler was added, all were removed, or teardown already ran, so
                // there is nothing to unadvise; a second Dispose returns here.
                if (m_ConnectionPoint == null)
                    return;
                // Unadvises every remaining sink by its cookie, whatever event it was made for,
                // before the connection point itself is released.
                foreach (_DMoviePlayerEvents_SinkHelper helper in m_aEventSinkHelpers)
                    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }


        /// <summary>
        /// Tears down every subscription through Finalize. Both fields end up null, so a handler
        /// added after Dispose runs Init again against the same source.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }

    #region MoviePlayer
    /// <summary>
    /// Managed class for the COM control whose CLSID is the Guid below. Because it is a ComImport
    /// class, creating it with new asks COM to create that object, and none of its members has a
    /// managed body. ComSourceInterfaces names _DMoviePlayerEvents as the interface through which
    /// the control raises its events.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("F4A32EAF-F30D-466D-BEC8-F4ED86CAF84E")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces(typeof(_DMoviePlayerEvents))]
    [ComImport]
    public class MoviePlayerClass : _DMoviePlayer, MoviePlayer, _DMoviePlayerEvents_Event {
        /// <summary>
        /// Every method here is extern with InternalCall, so the runtime forwards each call to the
        /// COM object, and DispId records the member's dispatch ID. From Play on, the IDs run one
        /// apart from 17 up to 0x2f, written sometimes in decimal and sometimes in hex; for example
        /// 0x13 is 19 and 40 is 0x28.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
        [DispId(17)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void Play();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(18)]
        public virtual extern void Stop();
        [DispId(0x13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void Pause();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(20)]
        public virtual extern void SetPos(double iPos);
        /// <summary>
        /// Strings marked BStr are passed to the control as COM BSTRs, as in the other methods that
        /// take file names, text or font names.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x15)]
        public virtual extern bool SnapShot([MarshalAs(UnmanagedType.BStr)] string strFileName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x16)]
        public virtual extern double GetPos();
        [DispId(0x17)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetPosByMilliSec(double iPos);
        [DispId(0x18)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern double GetPosByMilliSec();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x19)]
        public virtual extern void ResizeControl(short iwidth, short iheight);
        [DispId(0x1a)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool StepFrame(short iFrame);
        /// <summary>
        /// Colour arguments are uint values aliased to stdole.OLE_COLOR, so type-library tools see
        /// them as OLE colours rather than plain integers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1b)]
        public virtual extern void DrawImage(float iXPos, float iYPos, short iStyle, [MarshalAs(UnmanagedType.BStr)] string strImageFile, [ComAliasName("stdole.OLE_COLOR")] uint clrTransparentColor, float iAlphaValue, short iSpeed);
        [DispId(0x1c)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int SnapShot2HBITMAP();
        /// <summary>
        /// Returns the picture as a stdole.StdPicture marshaled as an interface; ReleasePictureBox
        /// takes the same type back.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture SnapShot2Picture();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1e)]
        public virtual extern void DrawText(float iXPos, float iYPos, short iStyle, [MarshalAs(UnmanagedType.BStr)] string strText, short iFontSize, [MarshalAs(UnmanagedType.BStr)] string strFontName, bool bFontBold, bool bFontItalic, bool bFontUnderline, [ComAliasName("stdole.OLE_COLOR")] uint clrTextColor, [ComAliasName("stdole.OLE_COLOR")] uint clrBackgroundColor, [ComAliasName("stdole.OLE_COLOR")] uint clrTransparentColor, float iAlphaValue, short iSpeed, short iFormat);
        [DispId(0x1f)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ShowBitmapOnDrawText([MarshalAs(UnmanagedType.BStr)] string strImageFile, int iXPos, int iYPos);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20)]
        public virtual extern void ReleasePictureBox([MarshalAs(UnmanagedType.Interface)] stdole.StdPicture pic);
        [DispId(0x21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool SetMPEG1AudioChannel(short iValue);
        [DispId(0x22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ChangePitch(short iPitch);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x23)]
        public virtual extern bool ChangeTempo(short iTempo);
        [DispId(0x24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool SnapShot2ImageFile([MarshalAs(UnmanagedType.BStr)] string strImageFile, short iImageFormat);
        [DispId(0x25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool SetLayerValue(short iLayerNo, float iVideoLeft, float iVideoTop, float iVideoRight, float iVideoBottom, float iAlphaValue);
        [DispId(0x26)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AddLayer([MarshalAs(UnmanagedType.BStr)] string strVideoFile, float iVideoLeft, float iVideoTop, float iVideoRight, float iVideoBottom, float iAlphaValue, bool bHaveAudio);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x27)]
        public virtual extern void ClearLayers();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(40)]
        public virtual extern void RegisterMsg();
        [DispId(0x29)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UnRegisterMsg();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2a)]
        public virtual extern bool ChangeContrast(short iValue);
        [DispId(0x2b)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ChangeBrightness(short iValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2c)]
        public virtual extern bool ChangeInvertColor(bool bValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2d)]
        public virtual extern bool ChangeSaturate(short iValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2e)]
        public virtual extern bool ChangeHue(short iR, short iG, short iB);
        [DispId(0x2f)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ChangeLightness(short iR, short iG, short iB);
        /// <summary>
        /// The events are extern as well, so this class keeps no managed storage for handlers;
        /// adding and removing them is left to the runtime's COM event support.
        /// </summary>
        public virtual extern event _DMoviePlayerEvents_OnCompletedEventHandler OnCompleted;
        public virtual extern event _DMoviePlayerEvents_DblClickEventHandler DblClick;
        public virtual extern event _DMoviePlayerEvents_ClickEventHandler Click;
        public virtual extern event _DMoviePlayerEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event _DMoviePlayerEvents_MouseDownEventHandler MouseDown;
        public virtual extern event _DMoviePlayerEvents_MouseUpEventHandler MouseUp;
        public virtual extern event _DMoviePlayerEvents_OnPlayingEventHandler OnPlaying;
    }
    #endregion

}
