/*
 * Holds a key-down's keyCode and shift in public fields that handlers can overwrite.
 */
namespace AxMyHoverButton
{
    public class __Button_KeyDownEvent
    {
        public short keyCode;
        public short shift;

        public __Button_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
