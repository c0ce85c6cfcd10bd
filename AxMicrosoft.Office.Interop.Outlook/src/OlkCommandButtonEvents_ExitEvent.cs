/*
 * Carries the cancel flag of an Exit call; the multicaster copies it back to the control after the
 * handlers have run.
 */
namespace AxMicrosoft.Office.Interop.Outlook {
    
    #pragma warning disable IDE1006 // Naming Styles
    public class OlkCommandButtonEvents_ExitEvent {
        public bool cancel;

        public OlkCommandButtonEvents_ExitEvent(bool cancel)
        {
            this.cancel = cancel;
        }
    }
}
