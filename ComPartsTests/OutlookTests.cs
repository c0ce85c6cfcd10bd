/*
 * Each test creates a wrapper that was never sited, attaches one handler and calls the matching
 * multicaster method directly. Between them they cover a plain Click, a ref key code, mouse
 * arguments passed by value and a ref cancel flag. The last test reads a property without any
 * control.
 */
using System.Windows.Forms;
using AxMicrosoft.Office.Interop.Outlook;
using Microsoft.Office.Interop.Outlook;
using Xunit;

namespace ComPartsTests
{
    // The Outlook wrappers: what the control calls on a wrapper's EventMulticaster reaches the
    // wrapper's .NET event, and ref arguments come back as the handlers left them.
    public class OutlookTests
    {
        [Fact]
        public void PlainEventIsRaisedWithTheWrapperAsSender()
        {
            var box = new AxOlkTextBox();
            object sender = null;
            box.ClickEvent += (s, e) => sender = s;
            new AxOlkTextBoxEventMulticaster(box).Click();
            Assert.Same(box, sender);
        }

        [Fact]
        public void KeyDownHandsTheHandlersKeyCodeBack()
        {
            var combo = new AxOlkComboBox();
            combo.KeyDownEvent += (s, e) => { Assert.Equal(65, e.keyCode); Assert.Equal((OlShiftState)1, e.shift); e.keyCode = 0; };
            int keyCode = 65;
            // Only keyCode is ref here, because shift is passed by value. The handler's 0 replaces
            // 65 on the way back.
            new AxOlkComboBoxEventMulticaster(combo).KeyDown(ref keyCode, (OlShiftState)1);
            Assert.Equal(0, keyCode);
        }

        [Fact]
        public void MouseDownCarriesButtonShiftAndPosition()
        {
            var zone = new AxOlkTimeZoneControl();
            OlkTimeZoneControlEvents_MouseDownEvent got = null;
            zone.MouseDownEvent += (s, e) => got = e;
            // MouseDown takes all four arguments by value, so this test checks only that they
            // arrive unchanged.
            new AxOlkTimeZoneControlEventMulticaster(zone).MouseDown((OlMouseButton)2, (OlShiftState)4, 3.5f, 7.25f);
            Assert.Equal(((OlMouseButton)2, (OlShiftState)4, 3.5f, 7.25f), (got.button, got.shift, got.x, got.y));
        }

        [Fact]
        public void BeforeUpdateReturnsTheHandlersCancel()
        {
            var check = new AxOlkCheckBox();
            // The handler inverts whatever cancel it receives. false in therefore means true out,
            // which shows the value is read back after the handler runs.
            check.BeforeUpdate += (s, e) => e.cancel = !e.cancel;
            bool cancel = false;
            new AxOlkCheckBoxEventMulticaster(check).BeforeUpdate(ref cancel);
            Assert.True(cancel);
        }

        [Fact]
        public void CallBeforeTheControlExistsThrowsInvalidActiveXState()
        {
            // A property getter, not only a method, throws when the control was never created.
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => new AxOlkTimeControl().Time);
        }
    }
}
