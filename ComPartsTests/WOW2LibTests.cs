/*
 * Tests the WOW2Lib wrappers and event provider. The multicaster must raise the wrapper events
 * with the wrapper as sender and copy the ref arguments handlers change back to the caller.
 * Navigate must throw without a created control. The provider must advise one sink per handler on
 * a fake and unadvise only the removed handler's cookie. This fake, unlike the others, removes the
 * sink on Unadvise and records cookies in the order they were advised.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices.ComTypes;
using System.Windows.Forms;
using AxWOW2Lib;
using WOW2Lib;
using Xunit;

namespace ComPartsTests
{
    public class WOW2LibTests
    {
        [Fact]
        public void Multicaster_RaisesWrapperEvents_AndHandsBackByRefResults()
        {
            var ctl = new AxWOW2Ctl();
            var multicaster = new AxWOW2CtlEventMulticaster(ctl);
            object sender = null;
            _DWow2CtlEvents_OnBeforeNavigateEvent args = null;
            // The handler changes only the URL and cancel, so the test can tell changed ref values
            // from untouched ones.
            ctl.OnBeforeNavigate += (s, e) => { sender = s; args = e; e.pvtURL = "about:blank"; e.pbCancel = true; };
            string title = null;
            ctl.OnTitleChange += (s, e) => title = e.strTitle;

            object url = "http://a/", flags = 2, frame = "main", post = null, headers = "H: 1";
            bool cancel = false;
            multicaster.OnBeforeNavigate("doc", ref url, ref flags, ref frame, ref post, ref headers, ref cancel);
            multicaster.OnTitleChange("Home");

            Assert.Same(ctl, sender);
            // The flags arrive as a boxed int 2, and the post data is left out of the comparison.
            Assert.Equal(new object[] { "doc", 2, "main", "H: 1" }, new[] { args.pDisp, args.pvtFlags, args.pvtTargetFrameName, args.pvtHeaders });
            Assert.True(cancel);
            Assert.Equal("about:blank", url);
            // The frame was not touched by the handler and stays "main", while the URL has come
            // back as "about:blank".
            Assert.Equal("main", frame);
            Assert.Equal("Home", title);
        }

        [Fact]
        public void Wrapper_WithoutItsControl_ThrowsInvalidActiveXState()
        {
            var ctl = new AxWOW2Ctl();
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => ctl.Navigate("about:blank"));
        }

        [Fact]
        public void EventProvider_AdvisesOnAdd_DeliversSinkCalls_UnadvisesOnRemove()
        {
            var point = new FakeConnectionPoint();
            _DWow2CtlEvents_Event events = new _DWow2CtlEvents_EventProvider(point);
            short typed = 0;
            WOW2Lib._DWow2CtlEvents_OnCharEventHandler onChar = ch => typed = ch;

            // The handler sets cancel through the ref parameter, and that reaches the shared local
            // the loop passes to every sink.
            events.OnBeforeNavigate += (object d, ref object u0, ref object f0, ref object t0, ref object p0, ref object h0, ref bool c) => c = true;
            events.OnChar += onChar;

            Assert.Equal(typeof(_DWow2CtlEvents).GUID, point.AskedFor);
            Assert.Equal(2, point.Sinks.Count);
            object u = null, f = null, t = null, p = null, h = null;
            bool cancel = false;
            // Both sinks receive both calls, but only the sink for each event's handler acts.
            // Cancel ends up true and typed ends up 65.
            foreach (_DWow2CtlEvents sink in point.Sinks.Values)
            {
                sink.OnBeforeNavigate(null, ref u, ref f, ref t, ref p, ref h, ref cancel);
                sink.OnChar(65);
            }
            Assert.True(cancel);
            Assert.Equal(65, typed);

            events.OnChar -= onChar;
            // onChar was advised second and so holds Advised[1], cookie 101.
            Assert.Equal(new[] { point.Advised[1] }, point.Unadvised);
            // The fake removes the sink on Unadvise, so only the OnBeforeNavigate sink is left.
            Assert.Single(point.Sinks);
        }

        private sealed class FakeConnectionPoint : IConnectionPointContainer, IConnectionPoint
        {
            public Guid AskedFor;
            public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
            public readonly List<int> Advised = new List<int>(), Unadvised = new List<int>();
            /// <summary>
            /// Cookies start at 100 and increase by one for each Advise.
            /// </summary>
            private int next = 100;

            public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP) { AskedFor = riid; ppCP = this; }
            public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = next++; Advised.Add(pdwCookie); Sinks.Add(pdwCookie, pUnkSink); }
            /// <summary>
            /// Removing the sink here is what lets the test count the sinks still connected.
            /// </summary>
            public void Unadvise(int dwCookie) { Unadvised.Add(dwCookie); Sinks.Remove(dwCookie); }
            public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
            public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
            public void EnumConnections(out IEnumConnections ppEnum) { throw new NotSupportedException(); }
        }
    }
}
