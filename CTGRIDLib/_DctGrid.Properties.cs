/*
 * Declares the control's simple properties as C# properties, each with a get and a set that reach
 * the control through IDispatch under the single DispId on its attribute. Apart from the
 * stock-numbered Enabled (-514) and Font (-512) and the indexed ColumnWidth pair at 270, the
 * DispIds here fill 1 to 32 and 105 to 137 with no gaps and no repeats. A property added here
 * therefore needs the number the control uses, not the next free one.
 */
namespace CTGRIDLib
{
    /// <summary>
    /// The control's properties on its dispatch interface (the rest of _DctGrid is in _DctGrid.cs),
    /// with the DispIds that AxctGrid declares for them.
    /// </summary>
    public partial interface _DctGrid
    {
        /// <summary>
        /// Declared as a short, so whatever the value means, it crosses as a raw 16-bit integer
        /// with no VARIANT_BOOL conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispId(111)]
        short AlternateItems { get; set; }

        /// <summary>
        /// A C# property has one DispId for both accessors, so changing this attribute moves the
        /// read and the write together. In the get_/set_ method pairs, by contrast, each half
        /// carries its own attribute.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint BorderColor { get; set; }

        /// <summary>
        /// BorderType, HeaderBorder and TitleBorder use enumBorder, while PreColumnBorder and
        /// PreSelectBorder use enumBorderType. The two enums are separate types, so a value of one
        /// needs an explicit cast before it can be assigned to the other.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        CTGRIDLib.enumBorder BorderType { get; set; }

        [System.Runtime.InteropServices.DispId(106)]
        short ButtonBevel { get; set; }

        [System.Runtime.InteropServices.DispId(107)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint ButtonForeColor { get; set; }

        /// <summary>
        /// A short, so the widest button that can be set is 32767.
        /// </summary>
        [System.Runtime.InteropServices.DispId(105)]
        short ButtonWidth { get; set; }

        [System.Runtime.InteropServices.DispId(108)]
        CTGRIDLib.enumAlign CalendarAlign { get; set; }

        [System.Runtime.InteropServices.DispId(130)]
        CTGRIDLib.enumAlign ComboAlign { get; set; }

        [System.Runtime.InteropServices.DispId(135)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint ComboAltColorEven { get; set; }

        [System.Runtime.InteropServices.DispId(134)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint ComboAltColorOdd { get; set; }

        [System.Runtime.InteropServices.DispId(132)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint ComboBorderColor { get; set; }

        /// <summary>
        /// The font properties take and return stdole.StdFont, so a System.Drawing.Font has to be
        /// converted to a StdFont before it can be assigned.
        /// </summary>
        [System.Runtime.InteropServices.DispId(128)]
        stdole.StdFont ComboFont { get; set; }

        [System.Runtime.InteropServices.DispId(129)]
        stdole.StdFont ComboHeaderFont { get; set; }

        [System.Runtime.InteropServices.DispId(133)]
        short ComboHeaderOffset { get; set; }

        [System.Runtime.InteropServices.DispId(131)]
        short ComboHeightOffset { get; set; }

        [System.Runtime.InteropServices.DispId(137)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint ComboHorzLineColor { get; set; }

        [System.Runtime.InteropServices.DispId(136)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint ComboVertLineColor { get; set; }

        /// <summary>
        /// CommaChar, CurrencyChar and DecimalChar are declared as string, not char, so nothing in
        /// the type limits them to a single character.
        /// </summary>
        [System.Runtime.InteropServices.DispId(31)]
        string CommaChar { get; set; }

        [System.Runtime.InteropServices.DispId(27)]
        int ControlPointer { get; set; }

        [System.Runtime.InteropServices.DispId(125)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint CornerColor { get; set; }

        [System.Runtime.InteropServices.DispId(32)]
        string CurrencyChar { get; set; }

        [System.Runtime.InteropServices.DispId(30)]
        string DecimalChar { get; set; }

        [System.Runtime.InteropServices.DispId(10)]
        bool DisplayHeader { get; set; }

        [System.Runtime.InteropServices.DispId(4)]
        bool DisplayTitle { get; set; }

        [System.Runtime.InteropServices.DispId(109)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint EditBackColor { get; set; }

        [System.Runtime.InteropServices.DispId(126)]
        CTGRIDLib.enumExitType EditExitType { get; set; }

        [System.Runtime.InteropServices.DispId(110)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint EditForeColor { get; set; }

        /// <summary>
        /// -514 is the stock DISPID_ENABLED, so a container that sets the standard Enabled property
        /// reaches this one. It has to stay -514 rather than take a number from the control's own
        /// range.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-514)]
        bool Enabled { get; set; }

        /// <summary>
        /// -512 is the stock DISPID_FONT and has to stay negative, like Enabled.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-512)]
        stdole.StdFont Font { get; set; }

        /// <summary>
        /// FontIndex1 to FontIndex4 are four separate StdFont properties at DispIds 120 to 123.
        /// StyleFontIndex in _DctGrid.cs holds a short per style.
        /// </summary>
        [System.Runtime.InteropServices.DispId(120)]
        stdole.StdFont FontIndex1 { get; set; }

        [System.Runtime.InteropServices.DispId(121)]
        stdole.StdFont FontIndex2 { get; set; }

        [System.Runtime.InteropServices.DispId(122)]
        stdole.StdFont FontIndex3 { get; set; }

        [System.Runtime.InteropServices.DispId(123)]
        stdole.StdFont FontIndex4 { get; set; }

        [System.Runtime.InteropServices.DispId(22)]
        CTGRIDLib.enumAlign HeaderAlign { get; set; }

        [System.Runtime.InteropServices.DispId(12)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint HeaderBackColor { get; set; }

        [System.Runtime.InteropServices.DispId(23)]
        CTGRIDLib.enumBorder HeaderBorder { get; set; }

        [System.Runtime.InteropServices.DispId(11)]
        stdole.StdFont HeaderFont { get; set; }

        [System.Runtime.InteropServices.DispId(13)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint HeaderForeColor { get; set; }

        [System.Runtime.InteropServices.DispId(16)]
        short HeaderOffset { get; set; }

        [System.Runtime.InteropServices.DispId(28)]
        short HeaderXOffset { get; set; }

        [System.Runtime.InteropServices.DispId(29)]
        short HeaderYOffset { get; set; }

        [System.Runtime.InteropServices.DispId(15)]
        short HeightOffset { get; set; }

        [System.Runtime.InteropServices.DispId(124)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint LockedColColor { get; set; }

        /// <summary>
        /// A single grid-wide bool that crosses as VARIANT_BOOL. ItemSelect in _DctGrid.cs is the
        /// per-row bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(127)]
        bool MultiSelect { get; set; }

        [System.Runtime.InteropServices.DispId(113)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint PreColumnBackColor { get; set; }

        [System.Runtime.InteropServices.DispId(112)]
        CTGRIDLib.enumBorderType PreColumnBorder { get; set; }

        [System.Runtime.InteropServices.DispId(114)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint PreColumnForeColor { get; set; }

        /// <summary>
        /// Takes the StdPicture object itself, unlike ColumnPicture, which stores a short image
        /// number from AddImage.
        /// </summary>
        [System.Runtime.InteropServices.DispId(115)]
        stdole.StdPicture PreColumnPicture { get; set; }

        [System.Runtime.InteropServices.DispId(25)]
        CTGRIDLib.enumPreColumn PreColumnType { get; set; }

        [System.Runtime.InteropServices.DispId(26)]
        short PreColumnWidth { get; set; }

        [System.Runtime.InteropServices.DispId(117)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint PreSelectBackColor { get; set; }

        [System.Runtime.InteropServices.DispId(116)]
        CTGRIDLib.enumBorderType PreSelectBorder { get; set; }

        [System.Runtime.InteropServices.DispId(118)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint PreSelectForeColor { get; set; }

        [System.Runtime.InteropServices.DispId(20)]
        CTGRIDLib.enumAlign TitleAlign { get; set; }

        [System.Runtime.InteropServices.DispId(5)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint TitleBackColor { get; set; }

        [System.Runtime.InteropServices.DispId(9)]
        stdole.StdPicture TitleBackImage { get; set; }

        [System.Runtime.InteropServices.DispId(21)]
        CTGRIDLib.enumBorder TitleBorder { get; set; }

        [System.Runtime.InteropServices.DispId(8)]
        stdole.StdFont TitleFont { get; set; }

        [System.Runtime.InteropServices.DispId(6)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint TitleForeColor { get; set; }

        [System.Runtime.InteropServices.DispId(17)]
        short TitleOffset { get; set; }

        [System.Runtime.InteropServices.DispId(7)]
        string TitleText { get; set; }

        [System.Runtime.InteropServices.DispId(24)]
        CTGRIDLib.enumTitles TitleTextStyle { get; set; }

        [System.Runtime.InteropServices.DispId(18)]
        short TitleXOffset { get; set; }

        [System.Runtime.InteropServices.DispId(19)]
        short TitleYOffset { get; set; }

        /// <summary>
        /// Uses DispId 119, not the stock DISPID_HWND (-515), so a call by the stock number does
        /// not reach this declaration. It is declared as a 32-bit int with a setter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(119)]
        int hWnd { get; set; }

        /// <summary>
        /// BackColor uses DispId 3 rather than the stock DISPID_BACKCOLOR (-501), and ForeColor
        /// uses 14 rather than -513. Unlike Enabled and Font, these two follow the control's own
        /// numbering.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint BackColor { get; set; }

        [System.Runtime.InteropServices.DispId(14)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint ForeColor { get; set; }

        /// <summary>
        /// An indexed property, written as a method pair because it takes a column argument. DispId
        /// 270 fills the one gap between the 204–269 methods and the pairs from 271 up in
        /// _DctGrid.cs, and both halves must keep it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(270)]
        short get_ColumnWidth(short nIndex);

        /// <summary>
        /// The width is p1 and comes after the column. Both are short, so swapping them compiles. A
        /// width above 32767 must be cast to short and wraps: (short)33000 is -32536.
        /// </summary>
        [System.Runtime.InteropServices.DispId(270)]
        void set_ColumnWidth(short nIndex, short p1);
    }
}
