/*
 * Tests for the GaldaNor wrappers. A multicaster must raise the wrapper's OnPlayersChange with the
 * wrapper as sender. A wrapper whose control was never created must throw
 * AxHost.InvalidActiveXStateException. The command-sink event provider must advise one sink per
 * added handler on a fake container and unadvise only the removed handler's cookie.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices.ComTypes;
using System.Windows.Forms;
using AxGaldaNor;
using GaldaNor;
using Xunit;

namespace ComPartsTests
{
    public class GaldaNorTests
    {
        [Fact]
        public void Multicaster_RaisesOnPlayersChangeWithItsArguments()
        {
            var view = new AxGrooveTicTacToeView();
            object sender = null;
            IGrooveTicTacToeViewSink_OnPlayersChangeEvent got = null;
            view.OnPlayersChange += (s, e) => { sender = s; got = e; };

            // The multicaster is called the way the control would call it, so the two names should
            // come out in the wrapper's event arguments.
            new AxGrooveTicTacToeViewEventMulticaster(view).OnPlayersChange("Ann", "Bob");

            Assert.Same(view, sender);
            Assert.Equal(("Ann", "Bob"), (got.i_XPlayer, got.i_OPlayer));
        }

        [Fact]
        public void CallsBeforeTheControlExists_ThrowInvalidActiveXState()
        {
            var view = new AxGrooveTicTacToeView();
            // The wrapper is constructed but never created as a control, so StartGame has no
            // underlying object to reach.
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => view.StartGame("Ann", "Bob"));
        }

        private sealed class FakeContainer : IConnectionPointContainer, IConnectionPoint
        {
            public Guid Asked;
            public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
            public readonly List<int> Unadvised = new List<int>();
            /// <summary>
            /// The fake hands itself out as the connection point and keeps the IID it was asked
            /// for, so the test can check which sink interface the provider looked up.
            /// </summary>
            public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP) { Asked = riid; ppCP = this; }
            /// <summary>
            /// Cookies are numbered from the current sink count plus 100, so h1 gets 100 and h2
            /// gets 101.
            /// </summary>
            public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = Sinks.Count + 100; Sinks.Add(pdwCookie, pUnkSink); }
            public void Unadvise(int dwCookie) { Unadvised.Add(dwCookie); }
            /// <summary>
            /// These members throw, so the test fails if the provider ever calls them.
            /// </summary>
            public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
            public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
            public void EnumConnections(out IEnumConnections ppEnum) { throw new NotSupportedException(); }
        }

        [Fact]
        public void CommandSinkProvider_AdvisesPerHandler_Delivers_AndUnadvisesOnlyTheRemovedOne()
        {
            var cp = new FakeContainer();
            IGrooveTicTacToeCommandSink_Event events = new IGrooveTicTacToeCommandSink_EventProvider(cp);
            var seen = new List<string>();
            IGrooveTicTacToeCommandSink_OnStartGameEventHandler h1 = (x, o) => seen.Add("1 " + x + " " + o),
                h2 = (x, o) => seen.Add("2 " + x + " " + o);
            events.OnStartGame += h1;
            events.OnStartGame += h2;

            Assert.Equal(typeof(IGrooveTicTacToeCommandSink).GUID, cp.Asked);
            // Each added handler gets its own sink. Calling every sink once should therefore reach
            // each handler exactly once, in the order the handlers were added.
            foreach (IGrooveTicTacToeCommandSink sink in cp.Sinks.Values)
            {
                sink.OnStartGame("Ann", "Bob");
                // OnReset takes its array by ref, so the array needs a local of type Array.
                var moves = (Array)new int[0];
                sink.OnReset(ref moves); // a sink made for OnStartGame stays silent on other events
            }
            Assert.Equal(new[] { "1 Ann Bob", "2 Ann Bob" }, seen);

            events.OnStartGame -= h1;
            // Removing h1 should unadvise cookie 100 only, which leaves h2's sink at 101
            // connected.
            Assert.Equal(new[] { 100 }, cp.Unadvised);
        }
    }
}
