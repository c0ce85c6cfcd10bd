/*
 * Delegate signature passing a message struct and a command-group GUID by reference, a command ID,
 * and a ref int result.
 */
namespace WOW2Lib
{
    using System;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IWow2CtlEvents_OnTranslateAcceleratorEventHandler([In] ref tagMSG pMsg, [In] ref Guid pguidCmdGroup, [In] uint nCmdID, [In, Out] ref int pRet);
}
