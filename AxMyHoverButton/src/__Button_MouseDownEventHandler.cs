/*
 * Signature for handlers that take the sender and a mutable mouse-down object.
 */
namespace AxMyHoverButton
{
    public delegate void __Button_MouseDownEventHandler(object sender, __Button_MouseDownEvent e);
}
