/*
 * Signature for handlers that take the sender and a mutable key-press object.
 */
namespace AxMyHoverButton
{
    public delegate void __Button_KeyPressEventHandler(object sender, __Button_KeyPressEvent e);
}
