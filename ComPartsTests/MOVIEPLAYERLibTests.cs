/*
 * Tests _DMoviePlayerEvents_EventProvider against a fake player. Adding a handler should look up
 * the connection point by the sink interface's GUID and advise one sink for that handler. Each
 * sink should forward only the event its handler was added for. Removing a handler should unadvise
 * only that handler's cookie. The fake numbers its cookies from 1 and keeps sinks that have been
 * unadvised, so a remaining sink can still be called directly.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices.ComTypes;
using MOVIEPLAYERLib;
using Xunit;

namespace ComPartsTests
{
    public class MOVIEPLAYERLibTests
    {
        // Stands in for the player: hands out itself as the connection point and records sinks.
        private sealed class FakePlayer : IConnectionPointContainer, IConnectionPoint
        {
            public Guid Iid;
            public readonly Dictionary<int, _DMoviePlayerEvents> Sinks = new Dictionary<int, _DMoviePlayerEvents>();
            public readonly List<int> Unadvised = new List<int>();
            private int next;
            public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP) { Iid = riid; ppCP = this; }
            /// <summary>
            /// The sink is cast when it is advised, so an object of the wrong type fails here
            /// rather than later. Pre-incrementing next makes the first cookie 1.
            /// </summary>
            public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = ++next; Sinks[pdwCookie] = (_DMoviePlayerEvents)pUnkSink; }
            public void Unadvise(int dwCookie) { Unadvised.Add(dwCookie); }
            public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }
            public void GetConnectionInterface(out Guid pIID) { throw new NotImplementedException(); }
            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotImplementedException(); }
            public void EnumConnections(out IEnumConnections ppEnum) { throw new NotImplementedException(); }
        }

        [Fact]
        public void AddingAHandlerAdvisesASinkWhoseCallsReachIt()
        {
            var player = new FakePlayer();
            _DMoviePlayerEvents_Event events = new _DMoviePlayerEvents_EventProvider(player);
            var got = new List<string>();
            events.OnPlaying += (pos, time) => got.Add("playing " + pos + " " + time);
            events.MouseDown += (button, shift, x, y) => got.Add("down " + button + " " + shift + " " + x + " " + y);

            Assert.Equal(typeof(_DMoviePlayerEvents).GUID, player.Iid);
            // The two handlers are on different events, yet each gets its own sink, one per
            // handler.
            Assert.Equal(2, player.Sinks.Count);
            foreach (var sink in player.Sinks.Values)
            {
                sink.OnPlaying(2.0, "00:02");
                sink.MouseDown(1, 2, 30, 40);
                sink.Click(); // no handler: nothing happens
            }
            // The double 2.0 formats as "2" in the concatenation.
            Assert.Equal(new[] { "playing 2 00:02", "down 1 2 30 40" }, got);
        }

        [Fact]
        public void RemovingAHandlerUnadvisesOnlyItsSink()
        {
            var player = new FakePlayer();
            _DMoviePlayerEvents_Event events = new _DMoviePlayerEvents_EventProvider(player);
            var got = new List<string>();
            _DMoviePlayerEvents_OnCompletedEventHandler first = () => got.Add("first"), second = () => got.Add("second");
            events.OnCompleted += first;
            events.OnCompleted += second;

            // The new lambda equals neither first nor second, so the removal matches nothing and
            // must not unadvise.
            events.OnCompleted -= () => got.Add("never added");
            Assert.Empty(player.Unadvised);

            events.OnCompleted -= first;
            // first was added first and so holds cookie 1.
            Assert.Equal(new[] { 1 }, player.Unadvised);
            // Sink 2 still belongs to second, so calling it should reach second alone.
            player.Sinks[2].OnCompleted();
            Assert.Equal(new[] { "second" }, got);
        }
    }
}
