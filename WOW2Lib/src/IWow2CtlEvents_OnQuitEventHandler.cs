/*
 * Parameterless delegate signature returning nothing, marked ComVisible(false) so COM cannot see
 * it.
 */
namespace WOW2Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnQuitEventHandler();
}
