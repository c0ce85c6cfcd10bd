// Stand-in for Outlook's interop assembly (Microsoft.Office.Interop.Outlook, not served by any registry):
// only the types and members this project's files use. These are the controls' own interfaces, which
// the Ax* wrappers reach through their ocx field; colours are OLE colours, pictures and fonts stdole's.
namespace Microsoft.Office.Interop.Outlook
{
    using System.Runtime.InteropServices;
    using stdole;

    /// <summary>
    /// Outlook's interop assembly gives these interfaces ComImport, Guid and DispId attributes that
    /// bind calls to the COM control. These plain declarations have none, so nothing declared here
    /// reaches a COM object.
    /// </summary>
    public interface _OlkBusinessCardControl
    {
        StdPicture MouseIcon { get; set; }
        OlMousePointer MousePointer { get; set; }
    }

    public interface _OlkCheckBox
    {
        string Accelerator { get; set; }
        OlAlignment Alignment { get; set; }
        uint BackColor { get; set; }
        OlBackStyle BackStyle { get; set; }
        string Caption { get; set; }
        bool Enabled { get; set; }
        StdFont Font { get; set; }
        uint ForeColor { get; set; }
        StdPicture MouseIcon { get; set; }
        OlMousePointer MousePointer { get; set; }
        bool TripleState { get; set; }
        object Value { get; set; }
        bool WordWrap { get; set; }
    }

    /// <summary>
    /// Empty here, while Outlook's own declares the combo box's members such as Text, Value and
    /// AddItem.
    /// </summary>
    public interface _OlkComboBox { }

    public interface _OlkCommandButton
    {
        string Accelerator { get; set; }
        bool AutoSize { get; set; }
        string Caption { get; set; }
        bool DisplayDropArrow { get; set; }
        bool Enabled { get; set; }
        StdFont Font { get; set; }
        StdPicture MouseIcon { get; set; }
        OlMousePointer MousePointer { get; set; }
        StdPicture Picture { get; set; }
        OlPictureAlignment PictureAlignment { get; set; }
        OlTextAlign TextAlign { get; set; }
        bool WordWrap { get; set; }
    }

    public interface _OlkContactPhoto
    {
        bool Enabled { get; set; }
        StdPicture MouseIcon { get; set; }
        OlMousePointer MousePointer { get; set; }
    }

    public interface _OlkInfoBar
    {
        StdPicture MouseIcon { get; set; }
        OlMousePointer MousePointer { get; set; }
    }

    public interface _OlkLabel
    {
        string Accelerator { get; set; }
        bool AutoSize { get; set; }
        uint BackColor { get; set; }
        OlBackStyle BackStyle { get; set; }
        OlBorderStyle BorderStyle { get; set; }
        string Caption { get; set; }
        bool Enabled { get; set; }
        StdFont Font { get; set; }
        uint ForeColor { get; set; }
        StdPicture MouseIcon { get; set; }
        OlMousePointer MousePointer { get; set; }
        OlTextAlign TextAlign { get; set; }
        bool UseHeaderColor { get; set; }
        object Value { get; set; }
        bool WordWrap { get; set; }
    }

    public interface _OlkListBox
    {
        uint BackColor { get; set; }
        OlBorderStyle BorderStyle { get; set; }
        bool Enabled { get; set; }
        StdFont Font { get; set; }
        uint ForeColor { get; set; }
        bool Locked { get; set; }
        OlMatchEntry MatchEntry { get; set; }
        StdPicture MouseIcon { get; set; }
        OlMousePointer MousePointer { get; set; }
        OlMultiSelect MultiSelect { get; set; }
        string Text { get; set; }
        OlTextAlign TextAlign { get; set; }
        int TopIndex { get; set; }
        object Value { get; set; }
        int ListIndex { get; set; }
        int ListCount { get; }
        string GetItem(int index);
        void SetItem(int index, string item);
        bool GetSelected(int index);
        void SetSelected(int index, bool selected);
        void Copy();
        void Clear();
        // AxOlkListBox.AddItem(itemText) finds this by name and passes Missing.Value for index.
        void AddItem(string itemText, [Optional] object index);
        void RemoveItem(int index);
    }

    public interface _OlkPageControl
    {
        OlPageType Page { get; set; }
    }

    /// <summary>
    /// In Outlook's interop assembly this interface declares the text box's properties, among them
    /// Text and Value; here it is empty.
    /// </summary>
    public interface _OlkTextBox { }

    public interface _OlkTimeControl
    {
        bool AutoSize { get; set; }
        bool AutoWordSelect { get; set; }
        uint BackColor { get; set; }
        OlBackStyle BackStyle { get; set; }
        bool Enabled { get; set; }
        OlEnterFieldBehavior EnterFieldBehavior { get; set; }
        StdFont Font { get; set; }
        uint ForeColor { get; set; }
        bool HideSelection { get; set; }
        bool Locked { get; set; }
        StdPicture MouseIcon { get; set; }
        OlMousePointer MousePointer { get; set; }
        System.DateTime ReferenceTime { get; set; }
        OlTimeStyle Style { get; set; }
        System.DateTime Time { get; set; }
        string Text { get; set; }
        OlTextAlign TextAlign { get; set; }
        object Value { get; set; }
        System.DateTime IntervalTime { get; set; }
        void DropDown();
    }

    public interface _OlkTimeZoneControl { }

    public interface _DDocSiteControl
    {
        sbyte ReadOnly { get; set; }
        sbyte SuppressAttachments { get; set; }
    }

    public interface _DRecipientControl
    {
        // Colours are OLE colour ints here; the wrapper casts them to and from uint.
        int BackColor { get; set; }
        sbyte Enabled { get; set; }
        object Font { get; set; }
        int ForeColor { get; set; }
        sbyte ReadOnly { get; set; }
        int SpecialEffect { get; set; }
    }
}
