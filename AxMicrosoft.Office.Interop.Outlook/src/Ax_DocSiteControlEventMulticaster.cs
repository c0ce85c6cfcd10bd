/*
 * Event sink registered with the document-site control's connection point. It implements the event
 * interface and keeps a reference to the host that created it.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
    using Microsoft.Office.Interop.Outlook;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public class Ax_DocSiteControlEventMulticaster : _DDocSiteControlEvents
    {
        private Ax_DocSiteControl parent;

        public Ax_DocSiteControlEventMulticaster(Ax_DocSiteControl parent)
        {
            this.parent = parent;
        }
    }
}
