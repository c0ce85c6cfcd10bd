// Stand-in for Outlook's interop assembly (Microsoft.Office.Interop.Outlook, not served by any registry):
// only the types and members this project's files use. The wrappers pass these enums through to the
// control and name none of their values, so none are declared here.
namespace Microsoft.Office.Interop.Outlook
{
    public enum OlAlignment { }
    public enum OlBackStyle { }
    public enum OlBorderStyle { }
    public enum OlEnterFieldBehavior { }
    public enum OlMatchEntry { }
    public enum OlMouseButton { }
    public enum OlMousePointer { }
    public enum OlMultiSelect { }
    public enum OlPageType { }
    public enum OlPictureAlignment { }
    public enum OlShiftState { }
    public enum OlTextAlign { }
    public enum OlTimeStyle { }
}
