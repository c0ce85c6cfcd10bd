// Stand-in for Outlook's interop assembly (Microsoft.Office.Interop.Outlook, not served by any registry):
// only the types and members this project's files use. These are the controls' event source interfaces,
// each with the callbacks its AxOlk*EventMulticaster implements.
namespace Microsoft.Office.Interop.Outlook
{
    /// <summary>
    /// Outlook's interop assembly declares these event interfaces as IDispatch interfaces with
    /// ComImport, Guid and DispId attributes, through which the control's connection point calls a
    /// sink. These plain ones carry none, so a multicaster's callbacks run only when code calls
    /// them directly, as the examples do.
    /// </summary>
    public interface OlkLabelEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
    }

    public interface OlkInfoBarEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
    }

    public interface OlkBusinessCardControlEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
    }

    public interface OlkContactPhotoEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
        void Enter();
        void Exit(ref bool cancel);
        void KeyDown(ref int keyCode, OlShiftState shift);
        void KeyPress(ref int keyAscii);
        void KeyUp(ref int keyCode, OlShiftState shift);
        void Change();
    }

    public interface OlkCommandButtonEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
        void Enter();
        void Exit(ref bool cancel);
        void KeyDown(ref int keyCode, OlShiftState shift);
        void KeyPress(ref int keyAscii);
        void KeyUp(ref int keyCode, OlShiftState shift);
        void AfterUpdate();
        void BeforeUpdate(ref bool cancel);
    }

    public interface OlkCheckBoxEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
        void Enter();
        void Exit(ref bool cancel);
        void KeyDown(ref int keyCode, OlShiftState shift);
        void KeyPress(ref int keyAscii);
        void KeyUp(ref int keyCode, OlShiftState shift);
        void Change();
        void AfterUpdate();
        void BeforeUpdate(ref bool cancel);
    }

    public interface OlkTextBoxEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
        void Enter();
        void Exit(ref bool cancel);
        void KeyDown(ref int keyCode, OlShiftState shift);
        void KeyPress(ref int keyAscii);
        void KeyUp(ref int keyCode, OlShiftState shift);
        void Change();
        void AfterUpdate();
        void BeforeUpdate(ref bool cancel);
    }

    public interface OlkListBoxEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
        void Enter();
        void Exit(ref bool cancel);
        void KeyDown(ref int keyCode, OlShiftState shift);
        void KeyPress(ref int keyAscii);
        void KeyUp(ref int keyCode, OlShiftState shift);
        void Change();
        void AfterUpdate();
        void BeforeUpdate(ref bool cancel);
    }

    public interface OlkComboBoxEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
        void Enter();
        void Exit(ref bool cancel);
        void KeyDown(ref int keyCode, OlShiftState shift);
        void KeyPress(ref int keyAscii);
        void KeyUp(ref int keyCode, OlShiftState shift);
        void Change();
        void DropButtonClick();
        void AfterUpdate();
        void BeforeUpdate(ref bool cancel);
    }

    public interface OlkTimeControlEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
        void Enter();
        void Exit(ref bool cancel);
        void KeyDown(ref int keyCode, OlShiftState shift);
        void KeyPress(ref int keyAscii);
        void KeyUp(ref int keyCode, OlShiftState shift);
        void Change();
        void DropButtonClick();
        void AfterUpdate();
        void BeforeUpdate(ref bool cancel);
    }

    public interface OlkTimeZoneControlEvents
    {
        void Click();
        void DoubleClick();
        void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y);
        void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y);
        void Enter();
        void Exit(ref bool cancel);
        void KeyDown(ref int keyCode, OlShiftState shift);
        void KeyPress(ref int keyAscii);
        void KeyUp(ref int keyCode, OlShiftState shift);
        void Change();
        void DropButtonClick();
        void AfterUpdate();
        void BeforeUpdate(ref bool cancel);
    }

    // The page, doc-site and recipient controls' sinks implement no callbacks.
    public interface OlkPageControlEvents { }
    public interface _DDocSiteControlEvents { }
    public interface _DRecipientControlEvents { }
}
