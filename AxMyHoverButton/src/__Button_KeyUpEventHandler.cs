/*
 * Signature for handlers that take the sender and a mutable key-up object.
 */
namespace AxMyHoverButton
{
    public delegate void __Button_KeyUpEventHandler(object sender, __Button_KeyUpEvent e);
}
