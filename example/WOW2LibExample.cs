/*
 * Fires the browser control's before-navigate callback through its event multicaster with boxed
 * arguments. A handler prints the address and target frame and sets the cancel flag, and the flag
 * is printed afterwards. Then it tries to create the control and navigate to a blank page.
 */
using System;
using System.Windows.Forms;
using AxWOW2Lib;

namespace Example
{
    internal static class WOW2LibExample
    {
        public static void Run()
        {
            var browser = new AxWOW2Ctl();
            browser.OnBeforeNavigate += (sender, e) =>
            {
                // sender.GetType() throws if the multicaster passes a null sender.
                Console.WriteLine($"WOW2: OnBeforeNavigate from {sender.GetType().Name}, URL {e.pvtURL}, target frame {e.pvtTargetFrameName}; the handler cancels it");
                e.pbCancel = true;
            };
            // What the WOW2 browser control calls back before it navigates.
            object url = "http://example.com/", flags = 0, frame = "_self", postData = null, headers = "";
            bool cancel = false;
            // Each by-ref argument is an object local, so flags travels as a boxed int 0 and
            // postData as null, while cancel starts false.
            new AxWOW2CtlEventMulticaster(browser).OnBeforeNavigate(null, ref url, ref flags, ref frame, ref postData, ref headers, ref cancel);
            Console.WriteLine($"WOW2: the control gets cancel {cancel} back");
            try
            {
                browser.CreateControl();
                // Runs only if CreateControl did not throw.
                browser.Navigate("about:blank");
                Console.WriteLine("WOW2: the ActiveX control was created");
            }
            catch (Exception ex) when (ex is NotSupportedException || ex is AxHost.InvalidActiveXStateException)
            {
                Console.WriteLine($"WOW2: the ActiveX control itself can't be created here ({ex.GetType().Name}: no COM under Mono)");
            }
        }
    }
}
