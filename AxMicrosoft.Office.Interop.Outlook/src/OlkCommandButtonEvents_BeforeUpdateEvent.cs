/*
 * Carries the cancel flag of a BeforeUpdate call; the multicaster copies it back to the control
 * after the handlers have run.
 */
namespace AxMicrosoft.Office.Interop.Outlook {

    #pragma warning disable IDE1006 // Naming Styles
    public class OlkCommandButtonEvents_BeforeUpdateEvent {
        public bool cancel;

        public OlkCommandButtonEvents_BeforeUpdateEvent(bool cancel)
        {
            this.cancel = cancel;
        }
    }
}
