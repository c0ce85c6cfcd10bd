/*
 * Holds a key press's keyAscii in a field that handlers may change.
 */
namespace AxMyHoverButton
{
    public class __Button_KeyPressEvent
    {
        public short keyAscii;

        public __Button_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
}
