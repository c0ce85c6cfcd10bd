/*
 * Carries a mouse-down's button, shift, x and y as public fields, which handlers may overwrite
 * before the multicaster copies them back.
 */
namespace AxMyHoverButton
{
    public class __Button_MouseDownEvent
    {
        public short button;
        public short shift;
        public float x;
        public float y;

        public __Button_MouseDownEvent(short button, short shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
}
