/*
 * Handler shape with two ref ints, so the handler can hand adjusted pCX and pCY values back to the
 * caller.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnClientToHostWindowEventHandler(ref int pCX, ref int pCY);
}
