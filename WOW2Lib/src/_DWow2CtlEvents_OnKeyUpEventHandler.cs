/*
 * Handler shape for key-up events, which passes the key and the key state as shorts.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnKeyUpEventHandler(short sChar, short sKeyState);
}
