/*
 * Holds the button, shift state and x and y position of a MouseDown call, taken exactly as the
 * control sent them. Nothing is copied back to the control, so writes to these fields affect only
 * later handlers.
 */
namespace AxMicrosoft.Office.Interop.Outlook {
    
    #pragma warning disable IDE1006 // Naming Styles
    public class OlkCommandButtonEvents_MouseDownEvent {
        public Microsoft.Office.Interop.Outlook.OlMouseButton button;
        public Microsoft.Office.Interop.Outlook.OlShiftState shift;
        public float x;
        public float y;

        public OlkCommandButtonEvents_MouseDownEvent(Microsoft.Office.Interop.Outlook.OlMouseButton button, Microsoft.Office.Interop.Outlook.OlShiftState shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
}
