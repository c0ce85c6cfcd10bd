/*
 * Bridges COM connection-point events to .NET delegates for four outgoing sink interfaces. Each
 * event provider wraps a COM object cast to IConnectionPointContainer. The first handler added
 * looks up the matching connection point. Every add then creates a fresh sink helper that holds
 * just that one delegate, advises it, and keeps it in a list along with its cookie. When the COM
 * source fires, it calls the advised helpers, and each one forwards only to the delegate it holds.
 * Removing a handler unadvises the first helper whose delegate equals it, and removing the last
 * helper releases the connection point so the next add looks it up again. All adds and removes on
 * one provider are serialized by locking that provider instance.
 */
namespace GaldaNor
{

    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Collections;
    using System.Threading;

    /// <summary>
    /// COM-visible sink that the chess command connection point calls back. FHidden marks it hidden
    /// in the type library. ClassInterfaceType.None means no class interface is generated, so COM
    /// sees only the implemented sink interface.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IGrooveChessCommandSink_SinkHelper : IGrooveChessCommandSink
    {
        /// <summary>
        /// Token returned by Advise for this sink. remove_OnPositionsChanged passes it to Unadvise,
        /// so it has to be stored before the helper goes into the provider's list.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Filled in by add_OnPositionsChanged just after Advise. While it is null, callbacks are
        /// ignored.
        /// </summary>
        public IGrooveChessCommandSink_OnPositionsChangedEventHandler m_OnPositionsChangedDelegate;

        /// <summary>
        /// Called by the COM source. The array is passed on by reference, so if the handler assigns
        /// a new array, the caller sees the replacement.
        /// </summary>
        public void OnPositionsChanged(ref Array i_PositionArray)
        {
            if (m_OnPositionsChangedDelegate != null)
                m_OnPositionsChangedDelegate(ref i_PositionArray);
        }

        /// <summary>
        /// Internal so that only code in this assembly creates helpers. Both fields start empty and
        /// are set by the provider.
        /// </summary>
        internal IGrooveChessCommandSink_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnPositionsChangedDelegate = null;
        }
    }
    internal sealed partial class IGrooveChessCommandSink_EventProvider : IGrooveChessCommandSink_Event, IDisposable
    {
        /// <summary>
        /// Source object given to the constructor. It is used only by Init to find the connection
        /// point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Helpers currently advised, in the order they were added. It is null before the first add
        /// and again after the last remove, and the remove methods treat null as "nothing
        /// registered".
        /// </summary>
        private IList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected, either not yet or again after the last remove. The add method
        /// uses null as its cue to call Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the sink IID built from the 16-byte table, then starts
        /// an empty helper list. It is only called with the provider locked, so two threads cannot
        /// both initialize.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            Guid IID_IGrooveChessCommandSink = new Guid(new byte[] {
		0x71, 0xe7, 0x9a, 0xef, 0x22, 0x83, 0xd2, 0x11,
		0x89, 0x04, 0x00, 0x10, 0x5a, 0x27, 0x2d, 0xcf
	});
                // The list is created after this lookup, so a lookup that throws leaves both
                // fields unchanged and the next add tries again.
                m_ConnectionPointContainer.FindConnectionPoint(ref IID_IGrooveChessCommandSink, out pCP);
            m_ConnectionPoint = pCP;


            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Each call gets its own helper and its own Advise cookie. Adding the same delegate twice
        /// produces two separate advisements, and each needs its own remove.
        /// </summary>
        public void add_OnPositionsChanged(IGrooveChessCommandSink_OnPositionsChangedEventHandler h)
        {
            // Locks on the provider instance itself, which covers the lazy Init as well as the
            // list and the connection point.
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                    // The helper is advised before its delegate is assigned. A callback arriving
                    // in that window finds a null delegate and does nothing.
                    IGrooveChessCommandSink_SinkHelper pSink = new IGrooveChessCommandSink_SinkHelper();
                    int cookie = 0;
                    // Hands the helper to the COM source and receives the cookie that identifies
                    // this one connection.
                    m_ConnectionPoint.Advise(pSink, out cookie);
                    pSink.m_dwCookie = cookie;

                    pSink.m_OnPositionsChangedDelegate = h;

                    // Keeping the helper in the list keeps it reachable and lets remove find its
                    // cookie later.
                    m_aEventSinkHelpers.Add(pSink);
            }
            finally
            {
                Monitor.Exit(this);
            }

        }

        /// <summary>
        /// Unadvises and drops the first helper whose delegate equals h, meaning the same target
        /// and method under Delegate.Equals. A handler that was never added is silently ignored.
        /// With duplicates, each call removes one registration.
        /// </summary>
        public void remove_OnPositionsChanged(IGrooveChessCommandSink_OnPositionsChangedEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Removing with nothing registered returns here without touching the connection
                // point.
                if (m_aEventSinkHelpers == null)
                    return;
                // count is read before RemoveAt. Because of the break, the loop never runs again
                // with that stale bound after a removal.
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; ++i)
                {
                    IGrooveChessCommandSink_SinkHelper pSink = (IGrooveChessCommandSink_SinkHelper)m_aEventSinkHelpers[i];
                    if (pSink.m_OnPositionsChangedDelegate != null && pSink.m_OnPositionsChangedDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                        // count is the size before removal, so 1 means the list is now empty.
                        // Example: one helper is registered, count is 1, it is removed, the
                        // connection point is released, and both fields are reset so the next add
                        // calls Init.
                        if (count == 1)
                        {
                            // Releases this provider's reference to the connection point's runtime
                            // callable wrapper once nothing is advised on it.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }

                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// rcw has to support IConnectionPointContainer, or the cast throws InvalidCastException.
        /// Nothing is connected until a handler is added.
        /// </summary>
        public IGrooveChessCommandSink_EventProvider(Object rcw)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)rcw;
        }

        /// <summary>
        /// Runs Finalize directly, then suppresses finalization so the garbage collector does not
        /// run it a second time for this object.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the tic-tac-toe command interface, which has three events. Each helper is created
    /// by one add method, so only one of its three delegates is ever set.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IGrooveTicTacToeCommandSink_SinkHelper : IGrooveTicTacToeCommandSink
    {
        /// <summary>
        /// Advise cookie, used by whichever remove method matches this helper's one delegate.
        /// </summary>
        public int m_dwCookie;
        public IGrooveTicTacToeCommandSink_OnMoveEventHandler m_OnMoveDelegate;
        public IGrooveTicTacToeCommandSink_OnStartGameEventHandler m_OnStartGameDelegate;
        public IGrooveTicTacToeCommandSink_OnResetEventHandler m_OnResetDelegate;

        /// <summary>
        /// Forwards a move array, the win state and whose turn it is. A helper created for
        /// OnStartGame or OnReset has a null move delegate and ignores this call.
        /// </summary>
        public void OnMove(ref Array i_pMoveArray, GrooveTicTacToeWinType i_WinType, GrooveTicTacToePlayer i_PlayerTurn)
        {
            if (m_OnMoveDelegate != null)
                m_OnMoveDelegate(ref i_pMoveArray, i_WinType, i_PlayerTurn);
        }

        /// <summary>
        /// Both player names are passed through unchanged, including null.
        /// </summary>
        public void OnStartGame(string i_XPlayer, string i_OPlayer)
        {
            if (m_OnStartGameDelegate != null)
                m_OnStartGameDelegate(i_XPlayer, i_OPlayer);
        }

        /// <summary>
        /// The array is passed by reference, as in OnMove, so a replacement made by the handler
        /// flows back to the caller.
        /// </summary>
        public void OnReset(ref Array i_pMoveArray)
        {
            if (m_OnResetDelegate != null)
                m_OnResetDelegate(ref i_pMoveArray);
        }

        /// <summary>
        /// All three delegates start null. The provider sets exactly one of them.
        /// </summary>
        internal IGrooveTicTacToeCommandSink_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnMoveDelegate = null;
            m_OnStartGameDelegate = null;
            m_OnResetDelegate = null;
        }
    }
    internal sealed partial class IGrooveTicTacToeCommandSink_EventProvider : IGrooveTicTacToeCommandSink_Event, IDisposable
    {
        /// <summary>
        /// Source object, used only by Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One list holds helpers for all three events, so its count mixes OnMove, OnStartGame and
        /// OnReset registrations.
        /// </summary>
        private IList m_aEventSinkHelpers;
        /// <summary>
        /// Shared by the three events. It is looked up on the first add of any of them.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Same lazy lookup as the chess provider, but for this interface's IID. It is only called
        /// under the provider lock.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            Guid IID_IGrooveTicTacToeCommandSink = new Guid(new byte[] {
		0x63, 0xe0, 0xb0, 0x2a, 0xc3, 0xaf, 0xd2, 0x11,
		0xa5, 0xe5, 0x00, 0x10, 0x5a, 0x0d, 0x05, 0x8f
	});
                m_ConnectionPointContainer.FindConnectionPoint(ref IID_IGrooveTicTacToeCommandSink, out pCP);
            m_ConnectionPoint = pCP;


            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Creates and advises a helper that carries only the move delegate.
        /// </summary>
        public void add_OnMove(IGrooveTicTacToeCommandSink_OnMoveEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Any of the three add methods may be the one that triggers Init.
                if (m_ConnectionPoint == null)
                    Init();

                    IGrooveTicTacToeCommandSink_SinkHelper pSink = new IGrooveTicTacToeCommandSink_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(pSink, out cookie);
                    pSink.m_dwCookie = cookie;

                    pSink.m_OnMoveDelegate = h;

                    m_aEventSinkHelpers.Add(pSink);
            }
            finally
            {
                Monitor.Exit(this);
            }

        }

        /// <summary>
        /// The null check on the move delegate skips helpers created for the other two events.
        /// </summary>
        public void remove_OnMove(IGrooveTicTacToeCommandSink_OnMoveEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; ++i)
                {
                    IGrooveTicTacToeCommandSink_SinkHelper pSink = (IGrooveTicTacToeCommandSink_SinkHelper)m_aEventSinkHelpers[i];
                    if (pSink.m_OnMoveDelegate != null && pSink.m_OnMoveDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                        // count covers helpers for all three events, so the connection point is
                        // released only when the last handler of any kind goes. Example: with one
                        // OnMove and one OnReset handler, removing OnMove sees count 2 and keeps
                        // the connection.
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }

                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_OnMove, but the helper carries only the start-game delegate.
        /// </summary>
        public void add_OnStartGame(IGrooveTicTacToeCommandSink_OnStartGameEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                    IGrooveTicTacToeCommandSink_SinkHelper pSink = new IGrooveTicTacToeCommandSink_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(pSink, out cookie);
                    pSink.m_dwCookie = cookie;

                    pSink.m_OnStartGameDelegate = h;

                    m_aEventSinkHelpers.Add(pSink);
            }
            finally
            {
                Monitor.Exit(this);
            }

        }

        /// <summary>
        /// Matches only helpers whose start-game delegate equals h. The first match is removed.
        /// </summary>
        public void remove_OnStartGame(IGrooveTicTacToeCommandSink_OnStartGameEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; ++i)
                {
                    IGrooveTicTacToeCommandSink_SinkHelper pSink = (IGrooveTicTacToeCommandSink_SinkHelper)m_aEventSinkHelpers[i];
                    if (pSink.m_OnStartGameDelegate != null && pSink.m_OnStartGameDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                        // Releases the shared connection point only if this was the last helper of
                        // any event.
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }

                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as the other adds. The helper carries only the reset delegate.
        /// </summary>
        public void add_OnReset(IGrooveTicTacToeCommandSink_OnResetEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                    IGrooveTicTacToeCommandSink_SinkHelper pSink = new IGrooveTicTacToeCommandSink_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(pSink, out cookie);
                    pSink.m_dwCookie = cookie;

                    pSink.m_OnResetDelegate = h;

                    m_aEventSinkHelpers.Add(pSink);
            }
            finally
            {
                Monitor.Exit(this);
            }

        }

        /// <summary>
        /// Matches only helpers whose reset delegate equals h.
        /// </summary>
        public void remove_OnReset(IGrooveTicTacToeCommandSink_OnResetEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; ++i)
                {
                    IGrooveTicTacToeCommandSink_SinkHelper pSink = (IGrooveTicTacToeCommandSink_SinkHelper)m_aEventSinkHelpers[i];
                    if (pSink.m_OnResetDelegate != null && pSink.m_OnResetDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                        // count is the size before removal. A value of 1 means no handlers of any
                        // kind remain.
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }

                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Only stores the container. The connection point is found lazily on the first add.
        /// </summary>
        public IGrooveTicTacToeCommandSink_EventProvider(Object rcw)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)rcw;
        }

        /// <summary>
        /// Same disposal sequence as the chess provider.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the tic-tac-toe view interface, which has a single event reporting the two players'
    /// names.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IGrooveTicTacToeViewSink_SinkHelper : IGrooveTicTacToeViewSink
    {
        /// <summary>
        /// Cookie needed by remove_OnPlayersChange to Unadvise this helper.
        /// </summary>
        public int m_dwCookie;
        public IGrooveTicTacToeViewSink_OnPlayersChangeEventHandler m_OnPlayersChangeDelegate;

        /// <summary>
        /// Forwards both names unchanged. It does nothing while no delegate is set.
        /// </summary>
        public void OnPlayersChange(string i_XPlayer, string i_OPlayer)
        {
            if (m_OnPlayersChangeDelegate != null)
                m_OnPlayersChangeDelegate(i_XPlayer, i_OPlayer);
        }

        internal IGrooveTicTacToeViewSink_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnPlayersChangeDelegate = null;
        }
    }
    internal sealed partial class IGrooveTicTacToeViewSink_EventProvider : IGrooveTicTacToeViewSink_Event, IDisposable
    {
        /// <summary>
        /// Source object, consulted only by Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Null before the first add and after the last remove.
        /// </summary>
        private IList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Finds this interface's connection point from the byte-table IID and starts an empty
        /// helper list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            Guid IID_IGrooveTicTacToeViewSink = new Guid(new byte[] {
		0xa1, 0xfb, 0xcc, 0xdb, 0xf1, 0xb2, 0xd3, 0x11,
		0x81, 0x6b, 0x00, 0x50, 0xda, 0x5f, 0x08, 0x29
	});
                m_ConnectionPointContainer.FindConnectionPoint(ref IID_IGrooveTicTacToeViewSink, out pCP);
            m_ConnectionPoint = pCP;


            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Each registration is its own helper and cookie. Duplicates are kept as separate entries.
        /// </summary>
        public void add_OnPlayersChange(IGrooveTicTacToeViewSink_OnPlayersChangeEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                    IGrooveTicTacToeViewSink_SinkHelper pSink = new IGrooveTicTacToeViewSink_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(pSink, out cookie);
                    pSink.m_dwCookie = cookie;

                    pSink.m_OnPlayersChangeDelegate = h;

                    m_aEventSinkHelpers.Add(pSink);
            }
            finally
            {
                Monitor.Exit(this);
            }

        }

        /// <summary>
        /// Removes one registration per call, the earliest-added match.
        /// </summary>
        public void remove_OnPlayersChange(IGrooveTicTacToeViewSink_OnPlayersChangeEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;

                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; ++i)
                {
                    IGrooveTicTacToeViewSink_SinkHelper pSink = (IGrooveTicTacToeViewSink_SinkHelper)m_aEventSinkHelpers[i];
                    if (pSink.m_OnPlayersChangeDelegate != null && pSink.m_OnPlayersChangeDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(pSink.m_dwCookie);

                        // count was taken before removal, so 1 means the list just became empty
                        // and the connection point can be released.
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// The cast fails at construction if rcw lacks IConnectionPointContainer.
        /// </summary>
        public IGrooveTicTacToeViewSink_EventProvider(Object rcw)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)rcw;
        }

        /// <summary>
        /// Same disposal sequence as the other providers.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the engine interface. Its three callbacks each receive a
    /// GrooveDynamicsMgr.IGrooveDelta plus command data, and each helper carries one delegate.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IGrooveTicTacToeEngine_SinkHelper : IGrooveTicTacToeEngine
    {
        public int m_dwCookie;
        /// <summary>
        /// Set only on helpers created by add_GenerateMoveCommand.
        /// </summary>
        public IGrooveTicTacToeEngine_GenerateMoveCommandEventHandler m_GenerateMoveCommandDelegate;
        public IGrooveTicTacToeEngine_GenerateStartGameCommandEventHandler m_GenerateStartGameCommandDelegate;
        public IGrooveTicTacToeEngine_GenerateResetCommandEventHandler m_GenerateResetCommandDelegate;

        /// <summary>
        /// Row and column arrive as 16-bit values and go to the handler as they are, with the delta
        /// object.
        /// </summary>
        public void GenerateMoveCommand(GrooveDynamicsMgr.IGrooveDelta i_pIDelta, short i_Row, short i_Col)
        {
            if (m_GenerateMoveCommandDelegate != null)
                m_GenerateMoveCommandDelegate(i_pIDelta, i_Row, i_Col);
        }

        /// <summary>
        /// Passes the delta and both player names through to the start-game handler.
        /// </summary>
        public void GenerateStartGameCommand(GrooveDynamicsMgr.IGrooveDelta i_pIDelta, string i_XPlayer, string i_OPlayer)
        {
            if (m_GenerateStartGameCommandDelegate != null)
                m_GenerateStartGameCommandDelegate(i_pIDelta, i_XPlayer, i_OPlayer);
        }

        /// <summary>
        /// Only the delta is forwarded, because reset carries no further data.
        /// </summary>
        public void GenerateResetCommand(GrooveDynamicsMgr.IGrooveDelta i_pIDelta)
        {
            if (m_GenerateResetCommandDelegate != null)
                m_GenerateResetCommandDelegate(i_pIDelta);
        }

        /// <summary>
        /// All three delegates start null. Exactly one is set by the add method that creates the
        /// helper.
        /// </summary>
        internal IGrooveTicTacToeEngine_SinkHelper()
        {
            m_dwCookie = 0;
            m_GenerateMoveCommandDelegate = null;
            m_GenerateStartGameCommandDelegate = null;
            m_GenerateResetCommandDelegate = null;
        }
    }
    internal sealed partial class IGrooveTicTacToeEngine_EventProvider : IGrooveTicTacToeEngine_Event, IDisposable
    {
        /// <summary>
        /// Source object, used only by Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Helpers for all three engine callbacks share this one list.
        /// </summary>
        private IList m_aEventSinkHelpers;
        /// <summary>
        /// One connection point serves all three callbacks.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Lazily finds the engine connection point from the byte-table IID and starts an empty
        /// helper list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            Guid IID_IGrooveTicTacToeEngine = new Guid(new byte[] {
		0x61, 0xe0, 0xb0, 0x2a, 0xc3, 0xaf, 0xd2, 0x11,
		0xa5, 0xe5, 0x00, 0x10, 0x5a, 0x0d, 0x05, 0x8f
	});
                m_ConnectionPointContainer.FindConnectionPoint(ref IID_IGrooveTicTacToeEngine, out pCP);
            m_ConnectionPoint = pCP;


            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Advises a new helper carrying only the move-command delegate.
        /// </summary>
        public void add_GenerateMoveCommand(IGrooveTicTacToeEngine_GenerateMoveCommandEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                // Any of the three engine adds can trigger this lazy Init.
                if (m_ConnectionPoint == null)
                    Init();

                    IGrooveTicTacToeEngine_SinkHelper pSink = new IGrooveTicTacToeEngine_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(pSink, out cookie);
                    pSink.m_dwCookie = cookie;

                    pSink.m_GenerateMoveCommandDelegate = h;

                    m_aEventSinkHelpers.Add(pSink);
            }
            finally
            {
                Monitor.Exit(this);
            }

        }

        /// <summary>
        /// The null check skips helpers made for the start-game and reset callbacks.
        /// </summary>
        public void remove_GenerateMoveCommand(IGrooveTicTacToeEngine_GenerateMoveCommandEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; ++i)
                {
                    IGrooveTicTacToeEngine_SinkHelper pSink = (IGrooveTicTacToeEngine_SinkHelper)m_aEventSinkHelpers[i];
                    if (pSink.m_GenerateMoveCommandDelegate != null && pSink.m_GenerateMoveCommandDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(pSink.m_dwCookie);

                        // Releases the connection point only when no engine handlers of any kind
                        // remain.
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_GenerateMoveCommand, but with the start-game delegate.
        /// </summary>
        public void add_GenerateStartGameCommand(IGrooveTicTacToeEngine_GenerateStartGameCommandEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                    IGrooveTicTacToeEngine_SinkHelper pSink = new IGrooveTicTacToeEngine_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(pSink, out cookie);
                    pSink.m_dwCookie = cookie;

                    pSink.m_GenerateStartGameCommandDelegate = h;

                    m_aEventSinkHelpers.Add(pSink);
            }
            finally
            {
                Monitor.Exit(this);
            }

        }

        /// <summary>
        /// Removes the earliest helper whose start-game delegate equals h.
        /// </summary>
        public void remove_GenerateStartGameCommand(IGrooveTicTacToeEngine_GenerateStartGameCommandEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; ++i)
                {
                    IGrooveTicTacToeEngine_SinkHelper pSink = (IGrooveTicTacToeEngine_SinkHelper)m_aEventSinkHelpers[i];
                    if (pSink.m_GenerateStartGameCommandDelegate != null && pSink.m_GenerateStartGameCommandDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(pSink.m_dwCookie);

                        // count includes helpers for all three callbacks, so other registrations
                        // keep the connection alive.
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as the other engine adds, but with the reset delegate.
        /// </summary>
        public void add_GenerateResetCommand(IGrooveTicTacToeEngine_GenerateResetCommandEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                    IGrooveTicTacToeEngine_SinkHelper pSink = new IGrooveTicTacToeEngine_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(pSink, out cookie);
                    pSink.m_dwCookie = cookie;

                    pSink.m_GenerateResetCommandDelegate = h;

                    m_aEventSinkHelpers.Add(pSink);
            }
            finally
            {
                Monitor.Exit(this);
            }

        }

        /// <summary>
        /// Removes the earliest helper whose reset delegate equals h. Unknown handlers are ignored.
        /// </summary>
        public void remove_GenerateResetCommand(IGrooveTicTacToeEngine_GenerateResetCommandEventHandler h)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; ++i)
                {
                    IGrooveTicTacToeEngine_SinkHelper pSink = (IGrooveTicTacToeEngine_SinkHelper)m_aEventSinkHelpers[i];
                    if (pSink.m_GenerateResetCommandDelegate != null && pSink.m_GenerateResetCommandDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(pSink.m_dwCookie);

                        // Same last-helper release as the other removes.
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Only stores the container. No COM calls are made here.
        /// </summary>
        public IGrooveTicTacToeEngine_EventProvider(Object rcw)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)rcw;
        }

        /// <summary>
        /// Same disposal sequence as the other providers.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Dispatch-only COM interface identified by the Guid attribute. Calls go through IDispatch
    /// rather than a vtable.
    /// </summary>
    [ComImport, Guid("C3A7FC34-FA8B-11D3-94EB-0050DAD881E4"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface DGrooveTicTacToeCommandSink
    {
        /// <summary>
        /// The body is supplied by the runtime's COM interop, and the call is dispatched with ID 2.
        /// Both strings are input-only and marshaled as BSTRs.
        /// </summary>
        [DispId(2), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void OnStartGame([In, MarshalAs(UnmanagedType.BStr)] string i_XPlayer, [In, MarshalAs(UnmanagedType.BStr)] string i_OPlayer);
    }
}
