/*
 * Signature for handlers that take the sender and a mutable key-down object.
 */
namespace AxMyHoverButton
{
    public delegate void __Button_KeyDownEventHandler(object sender, __Button_KeyDownEvent e);
}
