/*
 * Holds the key code and shift state of a KeyDown call. The multicaster copies only keyCode back,
 * so a handler may change the key code, but changes to shift are not copied back.
 */
namespace AxMicrosoft.Office.Interop.Outlook {
    
    #pragma warning disable IDE1006 // Naming Styles
    public class OlkCommandButtonEvents_KeyDownEvent {
        public int keyCode;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;

        public OlkCommandButtonEvents_KeyDownEvent(int keyCode, Microsoft.Office.Interop.Outlook.OlShiftState shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
