/*
 * Signature for handlers that take the sender and a mutable mouse-move object.
 */
namespace AxMyHoverButton
{
    public delegate void __Button_MouseMoveEventHandler(object sender, __Button_MouseMoveEvent e);
}
