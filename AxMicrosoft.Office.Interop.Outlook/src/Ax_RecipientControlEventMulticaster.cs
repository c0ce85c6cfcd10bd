/*
 * Sink that the recipient host registers in CreateSink. It implements the control's event
 * interface and keeps a reference to that host.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
    using Microsoft.Office.Interop.Outlook;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public class Ax_RecipientControlEventMulticaster : _DRecipientControlEvents
    {
        private Ax_RecipientControl parent;

        public Ax_RecipientControlEventMulticaster(Ax_RecipientControl parent)
        {
            this.parent = parent;
        }
    }
}
