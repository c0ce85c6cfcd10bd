/*
 * Holds the keyAscii value of a KeyPress call; the multicaster copies the value back afterwards,
 * so a handler may replace the character code.
 */
namespace AxMicrosoft.Office.Interop.Outlook {
    
    #pragma warning disable IDE1006 // Naming Styles
    public class OlkCommandButtonEvents_KeyPressEvent {
        public int keyAscii;

        public OlkCommandButtonEvents_KeyPressEvent(int keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
}
