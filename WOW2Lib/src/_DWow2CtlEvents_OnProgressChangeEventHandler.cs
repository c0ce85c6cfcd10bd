/*
 * Handler shape that reports progress as two ints: the current value and the maximum.
 */
namespace WOW2Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DWow2CtlEvents_OnProgressChangeEventHandler(int lProgress, int lProgressMax);
}
