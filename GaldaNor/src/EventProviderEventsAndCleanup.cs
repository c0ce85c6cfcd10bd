namespace GaldaNor
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The other halves of the event providers in SinkHelpersAndEventProviders.cs: each _Event interface's events
    // are implemented here over the provider's add_/remove_ methods, and Finalize is the clean-up
    // that the provider's Dispose calls. It is a plain method of that name (hence CS0465), so the
    // garbage collector does not run it: a provider's connections end on Dispose or on the last remove.
#pragma warning disable CS0465

    internal sealed partial class IGrooveChessCommandSink_EventProvider
    {
        event IGrooveChessCommandSink_OnPositionsChangedEventHandler IGrooveChessCommandSink_Event.OnPositionsChanged
        {
            add { add_OnPositionsChanged(value); }
            remove { remove_OnPositionsChanged(value); }
        }

        // Unadvises every sink still connected and releases the connection point, leaving the
        // provider as it was before the first add.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    return;
                foreach (IGrooveChessCommandSink_SinkHelper pSink in m_aEventSinkHelpers)
                    m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class IGrooveTicTacToeCommandSink_EventProvider
    {
        event IGrooveTicTacToeCommandSink_OnMoveEventHandler IGrooveTicTacToeCommandSink_Event.OnMove
        {
            add { add_OnMove(value); }
            remove { remove_OnMove(value); }
        }

        event IGrooveTicTacToeCommandSink_OnStartGameEventHandler IGrooveTicTacToeCommandSink_Event.OnStartGame
        {
            add { add_OnStartGame(value); }
            remove { remove_OnStartGame(value); }
        }

        event IGrooveTicTacToeCommandSink_OnResetEventHandler IGrooveTicTacToeCommandSink_Event.OnReset
        {
            add { add_OnReset(value); }
            remove { remove_OnReset(value); }
        }

        // Unadvises every sink still connected and releases the connection point, leaving the
        // provider as it was before the first add.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    return;
                foreach (IGrooveTicTacToeCommandSink_SinkHelper pSink in m_aEventSinkHelpers)
                    m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class IGrooveTicTacToeViewSink_EventProvider
    {
        event IGrooveTicTacToeViewSink_OnPlayersChangeEventHandler IGrooveTicTacToeViewSink_Event.OnPlayersChange
        {
            add { add_OnPlayersChange(value); }
            remove { remove_OnPlayersChange(value); }
        }

        // Unadvises every sink still connected and releases the connection point, leaving the
        // provider as it was before the first add.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    return;
                foreach (IGrooveTicTacToeViewSink_SinkHelper pSink in m_aEventSinkHelpers)
                    m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class IGrooveTicTacToeEngine_EventProvider
    {
        event IGrooveTicTacToeEngine_GenerateMoveCommandEventHandler IGrooveTicTacToeEngine_Event.GenerateMoveCommand
        {
            add { add_GenerateMoveCommand(value); }
            remove { remove_GenerateMoveCommand(value); }
        }

        event IGrooveTicTacToeEngine_GenerateStartGameCommandEventHandler IGrooveTicTacToeEngine_Event.GenerateStartGameCommand
        {
            add { add_GenerateStartGameCommand(value); }
            remove { remove_GenerateStartGameCommand(value); }
        }

        event IGrooveTicTacToeEngine_GenerateResetCommandEventHandler IGrooveTicTacToeEngine_Event.GenerateResetCommand
        {
            add { add_GenerateResetCommand(value); }
            remove { remove_GenerateResetCommand(value); }
        }

        // Unadvises every sink still connected and releases the connection point, leaving the
        // provider as it was before the first add.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    return;
                foreach (IGrooveTicTacToeEngine_SinkHelper pSink in m_aEventSinkHelpers)
                    m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
#pragma warning restore CS0465
}
