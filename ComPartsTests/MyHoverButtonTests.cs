/*
 * Tests the MyHoverButton wrappers. AxButtonEventMulticaster should raise each wrapper event with
 * the button as sender and copy the handlers' changes to ref arguments back to the caller.
 * StopHover on a control that was never created should throw. __Button_EventProvider should advise
 * one sink per handler and deliver only that handler's calls. Removing a handler should unadvise
 * only its cookie.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices.ComTypes;
using System.Windows.Forms;
using AxMyHoverButton;
using MyHoverButton;
using Xunit;

namespace ComPartsTests
{
    public class MyHoverButtonTests
    {
        [Fact]
        public void Multicaster_RaisesEachEventWithItsArguments_AndHandsBackByRefChanges()
        {
            var button = new AxButton();
            var seen = new List<string>();
            button.ClickEvent += (s, e) => seen.Add("Click " + (s == button));
            // Each handler records what it saw and then overwrites the arguments. The next call
            // therefore shows whether the previous call's changes came back.
            button.KeyDownEvent += (s, e) => { seen.Add($"KeyDown {e.keyCode} {e.shift}"); e.keyCode = 10; e.shift = 11; };
            button.KeyPressEvent += (s, e) => { seen.Add($"KeyPress {e.keyAscii}"); e.keyAscii = 0; };
            button.KeyUpEvent += (s, e) => { seen.Add($"KeyUp {e.keyCode} {e.shift}"); e.keyCode = 12; e.shift = 13; };
            button.MouseDownEvent += (s, e) => { seen.Add($"MouseDown {e.button} {e.shift} {e.x} {e.y}"); e.button = 2; e.shift = 3; e.x = 4; e.y = 5; };
            button.MouseMoveEvent += (s, e) => { seen.Add($"MouseMove {e.button} {e.shift} {e.x} {e.y}"); e.x = 6; };
            button.MouseUpEvent += (s, e) => { seen.Add($"MouseUp {e.button} {e.shift} {e.x} {e.y}"); e.y = 7; };

            var m = new AxButtonEventMulticaster(button);
            // The multicaster takes shorts by ref, so the test keeps these locals and reuses them
            // from call to call.
            short k = 65, sh = 1, ka = 97, b = 1;
            float x = 1, y = 2;
            m.Click();
            m.KeyDown(ref k, ref sh);
            Assert.Equal((10, 11), (k, sh));
            m.KeyPress(ref ka);
            Assert.Equal(0, ka);
            // KeyUp gets k=10 and sh=11 as left by KeyDown, which is why it logs "KeyUp 10 11" and
            // then sets them to 12 and 13.
            m.KeyUp(ref k, ref sh);
            Assert.Equal((12, 13), (k, sh));
            // MouseDown gets b=1, sh=13 (from KeyUp), x=1 and y=2. Its handler sets them to 2, 3,
            // 4 and 5.
            m.MouseDown(ref b, ref sh, ref x, ref y);
            Assert.Equal((2, 3, 4f, 5f), (b, sh, x, y));
            m.MouseMove(ref b, ref sh, ref x, ref y);
            // MouseMove sees 2 3 4 5 and sets x to 6. MouseUp then sees 2 3 6 5 and sets y to 7,
            // which gives the final (6, 7).
            m.MouseUp(ref b, ref sh, ref x, ref y);
            Assert.Equal((6f, 7f), (x, y));
            Assert.Equal(new[] { "Click True", "KeyDown 65 1", "KeyPress 97", "KeyUp 10 11",
                "MouseDown 1 13 1 2", "MouseMove 2 3 4 5", "MouseUp 2 3 6 5" }, seen);
        }

        [Fact]
        public void CallsBeforeTheControlExists_ThrowInvalidActiveXState()
        {
            var button = new AxButton();
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => button.StopHover());
        }

        private sealed class FakeContainer : IConnectionPointContainer, IConnectionPoint
        {
            public Guid Asked;
            public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
            public readonly List<int> Unadvised = new List<int>();
            public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP) { Asked = riid; ppCP = this; }
            /// <summary>
            /// Cookies follow the order of the adds: h1 gets 100, h2 gets 101 and the KeyPress
            /// handler gets 102.
            /// </summary>
            public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = Sinks.Count + 100; Sinks.Add(pdwCookie, pUnkSink); }
            public void Unadvise(int dwCookie) { Unadvised.Add(dwCookie); }
            public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
            public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
            public void EnumConnections(out IEnumConnections ppEnum) { throw new NotSupportedException(); }
        }

        [Fact]
        public void EventProvider_AdvisesOneSinkPerHandler_ForwardsItsCalls_AndUnadvisesOnlyTheRemovedOne()
        {
            var cp = new FakeContainer();
            __Button_Event events = new __Button_EventProvider(cp);
            int clicks1 = 0, clicks2 = 0;
            __Button_ClickEventHandler h1 = () => clicks1++, h2 = () => clicks2++;
            events.Click += h1;
            events.Click += h2;
            events.KeyPress += (ref short keyAscii) => keyAscii = 13;

            Assert.Equal(typeof(__Button).GUID, cp.Asked);
            // Two handlers on Click and one on KeyPress give three sinks, one for each handler.
            Assert.Equal(3, cp.Sinks.Count);
            ((__Button)cp.Sinks[100]).Click();
            ((__Button)cp.Sinks[101]).Click();
            ((__Button)cp.Sinks[101]).Click();
            // Sink 100 is called once and sink 101 twice, giving (1, 2). Each sink calls only its
            // own handler, not the whole Click list.
            Assert.Equal((1, 2), (clicks1, clicks2));
            short key = 97;
            ((__Button)cp.Sinks[102]).KeyPress(ref key);
            // The handler's 13 comes back through the sink's ref parameter to the caller.
            Assert.Equal(13, key);

            events.Click -= h1;
            // Only h1's cookie is unadvised, and h2's sink stays connected.
            Assert.Equal(new[] { 100 }, cp.Unadvised);
        }
    }
}
