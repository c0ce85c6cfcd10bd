/*
 * Signature for handlers that take the sender and a mutable mouse-up object.
 */
namespace AxMyHoverButton
{
    public delegate void __Button_MouseUpEventHandler(object sender, __Button_MouseUpEvent e);
}
