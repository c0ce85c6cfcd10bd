/*
 * Sends a key press through the button's event multicaster the way the control would, and a
 * handler rewrites the key to upper case. It then prints the code that the by-ref argument holds
 * afterwards, and only after that tries to create the real control.
 */
using System;
using System.Windows.Forms;
using AxMyHoverButton;

namespace Example
{
    internal static class MyHoverButtonExample
    {
        public static void Run()
        {
            var button = new AxButton();
            button.KeyPressEvent += (sender, e) =>
            {
                Console.WriteLine($"MyHoverButton: KeyPressEvent from {sender.GetType().Name}, keyAscii {e.keyAscii}; the handler turns it into upper case");
                // Traced: 'a' is 97 and char.ToUpper gives 'A', so e.keyAscii becomes 65; a key
                // with no upper-case form keeps its code.
                e.keyAscii = (short)char.ToUpper((char)e.keyAscii);
            };
            // What the ActiveX control calls back when a key is pressed on it.
            short keyAscii = (short)'a';
            new AxButtonEventMulticaster(button).KeyPress(ref keyAscii);
            Console.WriteLine($"MyHoverButton: the control gets keyAscii {keyAscii} ('{(char)keyAscii}') back");
            try
            {
                button.CreateControl();
                // Runs only if CreateControl did not throw.
                button.StopHover();
                Console.WriteLine("MyHoverButton: the ActiveX control was created");
            }
            catch (Exception ex) when (ex is NotSupportedException || ex is AxHost.InvalidActiveXStateException)
            {
                Console.WriteLine($"MyHoverButton: the ActiveX control itself can't be created here ({ex.GetType().Name}: no COM under Mono)");
            }
        }
    }
}
