/*
 * Holds the key code and shift state of a KeyUp call. The multicaster copies only keyCode back to
 * the control, and a change to shift is not copied back.
 */
namespace AxMicrosoft.Office.Interop.Outlook {

    #pragma warning disable IDE1006 // Naming Styles
    public class OlkCommandButtonEvents_KeyUpEvent {
        public int keyCode;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;

        public OlkCommandButtonEvents_KeyUpEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
