/*
 * Calls the text box's before-update callback through its event multicaster with cancel false, and
 * a handler sets it to true. It prints the value the ref variable holds afterwards, then tries to
 * create the control.
 */
using System;
using AxMicrosoft.Office.Interop.Outlook;

namespace Example
{
    internal static class OutlookExample
    {
        public static void Run()
        {
            var textBox = new AxOlkTextBox();
            textBox.BeforeUpdate += (sender, e) =>
            {
                Console.WriteLine($"Outlook: BeforeUpdate from {sender.GetType().Name}, cancel {e.cancel}; the handler cancels the update");
                e.cancel = true;
            };
            // What Outlook's text box control calls back before it commits an edited value.
            bool cancel = false;
            new AxOlkTextBoxEventMulticaster(textBox).BeforeUpdate(ref cancel);
            Console.WriteLine($"Outlook: the control gets cancel {cancel} back");
            // Unlike the other examples, only NotSupportedException is caught here, so an
            // AxHost.InvalidActiveXStateException would leave Run.
            try
            {
                textBox.CreateControl();
                Console.WriteLine("Outlook: the ActiveX control was created");
            }
            catch (NotSupportedException ex)
            {
                Console.WriteLine($"Outlook: the ActiveX control itself can't be created here ({ex.GetType().Name}: no COM under Mono)");
            }
        }
    }
}
