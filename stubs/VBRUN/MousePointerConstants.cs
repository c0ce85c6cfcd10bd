// Stand-in for the VB6 run-time type library VBRUN (not served by any registry): only the types and
// members this project's files use. AxMyHoverButton's AxButton.MousePointer and MyHoverButton's
// _Button.MousePointer name the type; no file names any of its members.
namespace VBRUN
{
    public enum MousePointerConstants
    {
    }
}
