#pragma warning disable CS0108, CS1591

namespace CTGRIDLib
{
    #region _DCTGrid

    /// <summary>
    /// Binds to the grid control's dispatch interface. InterfaceIsIDispatch makes every call here
    /// go through IDispatch::Invoke by DispId. That makes the order of members in this file
    /// irrelevant; what has to match the control is each DispId and the Guid. Casting the control
    /// object to this interface queries it for this Guid, so a changed Guid makes the cast fail at
    /// run time, not at compile time. With FHidden among its type-library flags, object browsers
    /// leave the interface out, but calls are not limited by it.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("ABE627A1-EB82-499B-A686-377FF6AAA909"), System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public partial interface _DctGrid
    {
        /// <summary>
        /// None of these members has a managed body. InternalCall with MethodCodeType.Runtime has
        /// the runtime forward the call to the control. Column captions cross as BSTRs. Widths are
        /// short, so 32767 is the largest width that can be passed. A null string goes across as a
        /// null BSTR, not as an empty one.
        /// </summary>
        [System.Runtime.InteropServices.DispId(204), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short AddColumn([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strCaption, short nWidth);

        /// <summary>
        /// Bool results and arguments in this interface cross as VARIANT_BOOL, where true is -1 and
        /// false is 0. The marshaller converts them to and from .NET bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(205), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool ClearColumns();

        /// <summary>
        /// A short count; columns are addressed by short everywhere here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(206), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short ColumnCount();

        /// <summary>
        /// Takes the same caption and width as AddColumn, plus the target position last. All three
        /// numbers are short, so InsertColumn(s, 3, 100) and InsertColumn(s, 100, 3) both compile:
        /// the first asks for width 3 at position 100, the second for width 100 at position 3.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short InsertColumn([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strCaption, short nWidth, short nIndex);

        /// <summary>
        /// RemoveColumn, RemoveItem, RemoveStyle, RemoveImage, RemoveCombo and RemoveComboItem all
        /// return bool. RemoveSelected returns an int and RemoveAppended returns nothing, so code
        /// that checks the result of a removal has to treat those two differently.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool RemoveColumn(short nIndex);

        /// <summary>
        /// Row positions across this interface are int, while column positions are short. A row can
        /// therefore go up to 2,147,483,647 and a column only up to 32,767. A short column value
        /// passed where an int row is expected widens silently and compiles. The reverse needs an
        /// explicit cast, which wraps values above 32767: (short)40000 is -25536.
        /// </summary>
        [System.Runtime.InteropServices.DispId(209), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int AddItem([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strText);

        /// <summary>
        /// An int count, matching the int row positions.
        /// </summary>
        [System.Runtime.InteropServices.DispId(210), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int ItemCount();

        /// <summary>
        /// ClearColumns, ClearItems, ClearStyles and ClearCombos take no argument and return bool.
        /// ClearComboItems needs the combo to empty, and ClearFont takes an int row and returns
        /// nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(211), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool ClearItems();

        /// <summary>
        /// The text comes first and the int position last, with no width. InsertColumn, by
        /// contrast, ends with a short position. The result is an int, so storing it in a short
        /// needs a cast, which wraps above 32767.
        /// </summary>
        [System.Runtime.InteropServices.DispId(212), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int InsertItem([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strCaption, int nIndex);

        /// <summary>
        /// The row is an int. Because a short widens silently, a column variable passed here by
        /// mistake compiles and is taken as a row number.
        /// </summary>
        [System.Runtime.InteropServices.DispId(213), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool RemoveItem(int nIndex);

        /// <summary>
        /// CancelEdit and CommitEdit take no argument and are void, so neither reports an outcome
        /// through its return value. EditCell and Edit take nothing either, but both return bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(214), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void CancelEdit();

        /// <summary>
        /// The total arrives as a double. Whole numbers stay exact only up to 2^53
        /// (9,007,199,254,740,992), and values such as 0.1 are not exact in binary. Compare totals
        /// against a tolerance rather than with ==.
        /// </summary>
        [System.Runtime.InteropServices.DispId(215), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        double ColumnSum(short nIndex);

        /// <summary>
        /// The row is an int. The same row goes last in ItemFont, which takes the font first.
        /// </summary>
        [System.Runtime.InteropServices.DispId(216), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void ClearFont(int nIndex);

        /// <summary>
        /// The font comes first and the row second, unlike most members here, where the position
        /// leads. Only a stdole.StdFont fits the parameter, so a System.Drawing.Font must be
        /// converted before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(217), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void ItemFont([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdFont fntFont, int nIndex);

        /// <summary>
        /// The flag crosses as VARIANT_BOOL and nothing comes back, so the caller cannot learn from
        /// this call alone whether anything changed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(218), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void ReDraw(bool bType);

        /// <summary>
        /// Takes neither a row nor a column, unlike ResetEdit, which names both. The VARIANT_BOOL
        /// result is the only thing this call reports.
        /// </summary>
        [System.Runtime.InteropServices.DispId(219), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool EditCell();

        /// <summary>
        /// Returns a short, the type that CellStyle, ColumnStyle and every Style* nIndex use to
        /// refer to a style.
        /// </summary>
        [System.Runtime.InteropServices.DispId(220), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short AddStyle();

        /// <summary>
        /// Names no style, unlike RemoveStyle, which takes a single short style number.
        /// </summary>
        [System.Runtime.InteropServices.DispId(221), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool ClearStyles();

        /// <summary>
        /// The column comes first as a short, then the shrink flag as a VARIANT_BOOL. The short
        /// result has the same range as every width here, so 32767 is the most it can report.
        /// </summary>
        [System.Runtime.InteropServices.DispId(222), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short ColumnAutoSize(short nColumn, bool bShrink);

        /// <summary>
        /// Returns a short, the same type as ColumnComboList and the combo number of every Combo*
        /// member.
        /// </summary>
        [System.Runtime.InteropServices.DispId(223), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short AddCombo();

        /// <summary>
        /// Takes no argument and returns bool. ClearComboItems and RemoveCombo each take one short
        /// combo number instead.
        /// </summary>
        [System.Runtime.InteropServices.DispId(224), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool ClearCombos();

        /// <summary>
        /// The combo number from AddCombo comes first and the text second. The result is a short
        /// item position, so items beyond position 32767 cannot be addressed through this
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(225), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short AddComboItem(short nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strText);

        /// <summary>
        /// Returns a short. Item positions in a combo are short throughout.
        /// </summary>
        [System.Runtime.InteropServices.DispId(226), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short ComboItemCount(short nIndex);

        /// <summary>
        /// Void and argument-free, like CancelEdit. Of the other sort calls, SortGrid and
        /// SortNewColumn return bool and SortMultiColumns returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(227), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void CancelSort();

        /// <summary>
        /// Takes no column, unlike SortNewColumn and SortMultiColumns. The result crosses as
        /// VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(228), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool SortGrid();

        /// <summary>
        /// The row bounds are int, like every other row position, and the column is short.
        /// ColumnMaxRange, ColumnMinRange and ColumnAvgRange take the same three arguments in the
        /// same order.
        /// </summary>
        [System.Runtime.InteropServices.DispId(229), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        double ColumnSumRange(short nColumn, int nStart, int nEnd);

        /// <summary>
        /// Returns a double, so the same precision limits as ColumnSum apply.
        /// </summary>
        [System.Runtime.InteropServices.DispId(230), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        double ColumnMax(short nColumn);

        /// <summary>
        /// Same column, start, end order as ColumnSumRange. nStart and nEnd are both int, so a
        /// swapped pair compiles and nothing in the type tells the two apart.
        /// </summary>
        [System.Runtime.InteropServices.DispId(231), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        double ColumnMaxRange(short nColumn, int nStart, int nEnd);

        /// <summary>
        /// The whole-column form of ColumnMinRange. Because the minimum is a double, a stored whole
        /// number above 2^53 can come back changed: 9,007,199,254,740,993 has no exact double and
        /// reads as 9,007,199,254,740,992.
        /// </summary>
        [System.Runtime.InteropServices.DispId(232), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        double ColumnMin(short nColumn);

        /// <summary>
        /// With literal arguments, the column and the start row are easy to swap. ColumnMinRange(2,
        /// 5, 10) and ColumnMinRange(5, 2, 10) both compile, because small int literals convert to
        /// short, and only the order says which value is the column.
        /// </summary>
        [System.Runtime.InteropServices.DispId(233), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        double ColumnMinRange(short nColumn, int nStart, int nEnd);

        /// <summary>
        /// The average comes back as a double, with the same precision limits as the sums.
        /// </summary>
        [System.Runtime.InteropServices.DispId(234), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        double ColumnAvg(short nColumn);

        /// <summary>
        /// Takes the shared range arguments and returns a double. A mean such as 5/3 has no exact
        /// double and comes back as 1.6666666666666667.
        /// </summary>
        [System.Runtime.InteropServices.DispId(235), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        double ColumnAvgRange(short nColumn, int nStart, int nEnd);

        /// <summary>
        /// Void and argument-free. PrintGrid is the print call that returns a result.
        /// </summary>
        [System.Runtime.InteropServices.DispId(236), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void AbortPrint();

        /// <summary>
        /// Takes no argument, so paper size and orientation are not passed here. The PrePrint
        /// notification carries nPaperSize and nOrientation as shorts.
        /// </summary>
        [System.Runtime.InteropServices.DispId(237), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool PrintGrid();

        /// <summary>
        /// Append, Edit, DBUpdate, DBUpdateBatch and DBFilter return bool, while DBRefresh,
        /// DBCancelUpdate and the four Move calls return nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(238), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool Append();

        /// <summary>
        /// Argument-free with a bool result, the same shape as Append and EditCell. ResetEdit is
        /// the edit member that names a row and a column.
        /// </summary>
        [System.Runtime.InteropServices.DispId(239), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool Edit();

        /// <summary>
        /// Takes one short column and returns a VARIANT_BOOL. SortMultiColumns takes three columns
        /// and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(240), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool SortNewColumn(short nColumn);

        /// <summary>
        /// Returns an int, the same width as the row count.
        /// </summary>
        [System.Runtime.InteropServices.DispId(241), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int RemoveSelected();

        /// <summary>
        /// Takes the short number that AddStyle returned, the same kind of number that CellStyle
        /// and ColumnStyle store.
        /// </summary>
        [System.Runtime.InteropServices.DispId(242), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool RemoveStyle(short nIndex);

        /// <summary>
        /// Takes the short image number from AddImage, the number that ColumnPicture,
        /// ComboItemPicture and ListImage use.
        /// </summary>
        [System.Runtime.InteropServices.DispId(243), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool RemoveImage(short nIndex);

        /// <summary>
        /// Void and argument-free. get_ItemAppended and set_ItemAppended read and write a bool for
        /// one int row.
        /// </summary>
        [System.Runtime.InteropServices.DispId(244), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void RemoveAppended();

        /// <summary>
        /// Takes the short combo number from AddCombo, the value that ColumnComboList stores for
        /// each column.
        /// </summary>
        [System.Runtime.InteropServices.DispId(245), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool RemoveCombo(short nIndex);

        /// <summary>
        /// The combo number comes first and the item position second. Both are short, so a swapped
        /// pair compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispId(246), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool RemoveComboItem(short nCombo, short nIndex);

        /// <summary>
        /// A short count, the same type as the combo numbers it counts.
        /// </summary>
        [System.Runtime.InteropServices.DispId(247), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short ComboCount();

        /// <summary>
        /// A short count, matching the short style numbers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(248), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short StyleCount();

        /// <summary>
        /// Names only the combo, while RemoveComboItem also takes the item position.
        /// </summary>
        [System.Runtime.InteropServices.DispId(249), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool ClearComboItems(short nCombo);

        /// <summary>
        /// Returns a short and takes no argument. The CtrlError notification also carries a short
        /// nError, together with an int row.
        /// </summary>
        [System.Runtime.InteropServices.DispId(250), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short ErrorCode();

        /// <summary>
        /// The row comes first as an int, then the column as a short, the order every cell member
        /// uses. Row 50000 fits here, but the same number used as a column would need a cast that
        /// wraps it to -15536.
        /// </summary>
        [System.Runtime.InteropServices.DispId(251), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void ResetEdit(int nIndex, short nColumn);

        /// <summary>
        /// Returns a short, the type that ColumnPicture, ComboItemPicture and ListImage use for an
        /// image number. The picture crosses as a COM interface pointer to a stdole.StdPicture.
        /// </summary>
        [System.Runtime.InteropServices.DispId(252), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short AddImage([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture picPicture);

        /// <summary>
        /// Returns an int, the same width as every row position.
        /// </summary>
        [System.Runtime.InteropServices.DispId(253), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int TopRow();

        /// <summary>
        /// The recordset crosses as a COM interface pointer typed as the ADODB interop Recordset,
        /// so only an object of that type compiles here. The DBError notification also carries an
        /// ADODB type, Errors.
        /// </summary>
        [System.Runtime.InteropServices.DispId(254), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void SetADORecordset([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ADODB.Recordset ADORecordset);

        /// <summary>
        /// Void and argument-free, the same shape as DBCancelUpdate. DBUpdate and DBUpdateBatch are
        /// the database calls that return bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(255), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void DBRefresh();

        /// <summary>
        /// The row arguments and the result are int, as elsewhere for rows, and the column is
        /// short. Both flags cross as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(256), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int FindText([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strText, int nIndex, short nColumn, bool bSoftSeek, bool bMatchCase);

        /// <summary>
        /// Key IDs are int, matching get_ColumnKeyID and set_ColumnKeyID, while the result is a
        /// short column position. A key above 32767 is valid input here, but the result is not a
        /// key.
        /// </summary>
        [System.Runtime.InteropServices.DispId(257), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short FindColumnKeyID(int nKeyID);

        /// <summary>
        /// Takes exactly three column positions, in the order passed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(258), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void SortMultiColumns(short nColumn1, short nColumn2, short nColumn3);

        /// <summary>
        /// MoveFirst, MoveLast, MoveNext and MovePrevious take no argument and return nothing, so
        /// the call itself reports nothing; any effect has to be read through other members.
        /// </summary>
        [System.Runtime.InteropServices.DispId(259), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void MoveFirst();

        /// <summary>
        /// Same shape as MoveFirst: no argument and no result.
        /// </summary>
        [System.Runtime.InteropServices.DispId(260), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void MoveLast();

        /// <summary>
        /// Void. DispIds 259 to 262 are the four Move calls, in the order declared here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(261), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void MoveNext();

        [System.Runtime.InteropServices.DispId(262), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void MovePrevious();

        /// <summary>
        /// Takes a grid column, not a combo number, though both are short. A number from AddCombo
        /// passed here compiles and is taken as a column.
        /// </summary>
        [System.Runtime.InteropServices.DispId(263), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void ComboDropDown(short nColumn);

        /// <summary>
        /// Returns bool and takes no argument, like DBUpdate at the next DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(264), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool DBUpdateBatch();

        /// <summary>
        /// Argument-free with a VARIANT_BOOL result. DBCancelUpdate at 269 is void.
        /// </summary>
        [System.Runtime.InteropServices.DispId(265), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool DBUpdate();

        /// <summary>
        /// Takes no row, unlike ItemAppended, ItemDeleted and ItemSelect, which each take an int
        /// row. The result crosses as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(266), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool ItemModified();

        /// <summary>
        /// Void with no argument, the same shape as CancelEdit.
        /// </summary>
        [System.Runtime.InteropServices.DispId(267), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void CommitEdit();

        /// <summary>
        /// The filter text crosses as a BSTR and the result as a VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(268), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool DBFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strText);

        /// <summary>
        /// Void with no argument. DispId 269 closes the run of methods that starts at 204.
        /// </summary>
        [System.Runtime.InteropServices.DispId(269), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void DBCancelUpdate();

        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX that containers look up to show the About
        /// dialog. It must stay -552 and not follow the 204-and-up numbering of the other members.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-552), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void AboutBox();

        /// <summary>
        /// Each get_/set_ pair that shares one DispId is a single dispatch property taking an index
        /// argument. C# cannot declare a named indexed property, so it appears here as two methods.
        /// Give both halves the same DispId; changing only one of them splits the getter from the
        /// setter. In every setter the index arguments come first and the new value last, as p1 or
        /// p2, and that order has to be kept when adding a pair.
        /// </summary>
        [System.Runtime.InteropServices.DispId(271), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnPictureAlign(short nIndex);

        /// <summary>
        /// The column comes first, then the alignment as p1. Both are short, so a swapped pair
        /// compiles. The alignment is a plain short here, while the ComboAlign, HeaderAlign and
        /// TitleAlign properties use enumAlign, so an enumAlign value needs an explicit cast to
        /// pass in.
        /// </summary>
        [System.Runtime.InteropServices.DispId(271), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnPictureAlign(short nIndex, short p1);

        /// <summary>
        /// A second short alignment per column, at its own DispId and stored separately from
        /// ColumnPictureAlign.
        /// </summary>
        [System.Runtime.InteropServices.DispId(272), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnTextAlign(short nIndex);

        /// <summary>
        /// Same shape as set_ColumnPictureAlign, with its own DispId, 272.
        /// </summary>
        [System.Runtime.InteropServices.DispId(272), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnTextAlign(short nIndex, short p1);

        /// <summary>
        /// The returned BSTR is copied into a managed string and then freed by the marshaller, so
        /// the caller owns nothing that needs freeing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(273), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ColumnText(short nIndex);

        /// <summary>
        /// The caption crosses as a BSTR. AddColumn and InsertColumn also take a caption when they
        /// create the column.
        /// </summary>
        [System.Runtime.InteropServices.DispId(273), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnText(short nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);

        /// <summary>
        /// A column stores its picture as a short image number, the same type that AddImage
        /// returns, not as the picture itself.
        /// </summary>
        [System.Runtime.InteropServices.DispId(274), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnPicture(short nIndex);

        /// <summary>
        /// Writes only the number, so the same image number can be given to several columns while
        /// AddImage registers the picture just once.
        /// </summary>
        [System.Runtime.InteropServices.DispId(274), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnPicture(short nIndex, short p1);

        /// <summary>
        /// A short per column, not an enum, so its values cross as plain numbers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(275), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnDataType(short nIndex);

        [System.Runtime.InteropServices.DispId(275), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnDataType(short nIndex, short p1);

        /// <summary>
        /// A bool per column that crosses as VARIANT_BOOL. The style and item flags declared as
        /// short do not get this conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispId(276), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ColumnLock(short nIndex);

        /// <summary>
        /// The column comes first as a short, then the lock flag as a bool. LockedColColor is a
        /// single grid-level color property, not a per-column one.
        /// </summary>
        [System.Runtime.InteropServices.DispId(276), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnLock(short nIndex, bool p1);

        /// <summary>
        /// Another per-column VARIANT_BOOL, read by short column position.
        /// </summary>
        [System.Runtime.InteropServices.DispId(277), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ColumnSortable(short nIndex);

        [System.Runtime.InteropServices.DispId(277), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnSortable(short nIndex, bool p1);

        /// <summary>
        /// ComAliasName only records that this is an OLE_COLOR; at run time the value is a plain
        /// 32-bit uint. An RGB color in this form is 0x00BBGGRR, so pure red is 0x000000FF and pure
        /// blue 0x00FF0000. That is the reverse byte order of Color.ToArgb. A high byte of 0x80
        /// marks a system color index instead of an RGB value. ColorTranslator.ToOle produces this
        /// form as an int, so cast it to uint before passing it in.
        /// </summary>
        [System.Runtime.InteropServices.DispId(278), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_ColumnBackColor(short nIndex);

        /// <summary>
        /// An orange of red 255, green 128 and blue 0 is written as 0x000080FF: red in the low
        /// byte, green in the next byte, blue in the third.
        /// </summary>
        [System.Runtime.InteropServices.DispId(278), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnBackColor(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// To turn the result into a System.Drawing.Color, pass (int)value to
        /// ColorTranslator.FromOle.
        /// </summary>
        [System.Runtime.InteropServices.DispId(279), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_ColumnForeColor(short nIndex);

        /// <summary>
        /// Same form as set_ColumnBackColor: the column first, then the OLE_COLOR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(279), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnForeColor(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// A short per column. The hidden ColumnDisplayString, ColumnDisplayNumber and
        /// ColumnDisplayNumber2, at DispIds 281, 282 and 287, are separate properties with their
        /// own numbers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(280), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnDisplayFormat(short nIndex);

        [System.Runtime.InteropServices.DispId(280), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnDisplayFormat(short nIndex, short p1);

        /// <summary>
        /// FHidden: type-library browsers do not list this member, but calls to
        /// it work normally. The same flag is set on ColumnDisplayNumber and ColumnDisplayNumber2.
        /// </summary>
        [System.Runtime.InteropServices.DispId(281), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime), System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ColumnDisplayString(short nIndex);

        /// <summary>
        /// Each half of a pair carries its own TypeLibFunc attribute, so the flag has to be
        /// repeated on the setter for both halves to be hidden.
        /// </summary>
        [System.Runtime.InteropServices.DispId(281), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime), System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void set_ColumnDisplayString(short nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);

        /// <summary>
        /// A short per column, hidden like ColumnDisplayString.
        /// </summary>
        [System.Runtime.InteropServices.DispId(282), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime), System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        short get_ColumnDisplayNumber(short nIndex);

        [System.Runtime.InteropServices.DispId(282), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime), System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void set_ColumnDisplayNumber(short nIndex, short p1);

        /// <summary>
        /// The row is an int; the color has the same 0x00BBGGRR layout as the column colors.
        /// </summary>
        [System.Runtime.InteropServices.DispId(283), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_ItemBackColor(int nIndex);

        /// <summary>
        /// The per-row counterpart of set_ColumnBackColor: an int row first and the OLE_COLOR last.
        /// </summary>
        [System.Runtime.InteropServices.DispId(283), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ItemBackColor(int nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// Passing the result to Color.FromArgb misreads it, because FromArgb expects 0xAARRGGBB.
        /// 0x000080FF would be read as blue 255, green 128, red 0 and alpha 0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(284), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_ItemForeColor(int nIndex);

        /// <summary>
        /// Same shape as set_ItemBackColor.
        /// </summary>
        [System.Runtime.InteropServices.DispId(284), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ItemForeColor(int nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// This is a short, not a bool, so no VARIANT_BOOL conversion applies and the value passes
        /// as a raw 16-bit integer. Passing a C# bool needs an explicit conversion to a number.
        /// get_CellReadOnly and get_StyleBorderPriority are declared as bool, so these flags cannot
        /// be copied from one to the other without a conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispId(285), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ItemFontBold(int nIndex);

        /// <summary>
        /// To write from a C# bool, convert it explicitly to a short. This declaration does not say
        /// which number stands for true.
        /// </summary>
        [System.Runtime.InteropServices.DispId(285), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ItemFontBold(int nIndex, short p1);

        [System.Runtime.InteropServices.DispId(286), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_CellText(int nIndex, short nColumn);

        /// <summary>
        /// Row, then column, then the text as the put value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(286), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_CellText(int nIndex, short nColumn, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p2);

        /// <summary>
        /// Also FHidden; it still works when called.
        /// </summary>
        [System.Runtime.InteropServices.DispId(287), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime), System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        short get_ColumnDisplayNumber2(short nIndex);

        /// <summary>
        /// Hidden. DispId 287 sits apart from 281 and 282, between CellText and ColumnNumWidth.
        /// </summary>
        [System.Runtime.InteropServices.DispId(287), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime), System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void set_ColumnDisplayNumber2(short nIndex, short p1);

        /// <summary>
        /// A short per column, separate from get_ColumnWidth at DispId 270.
        /// </summary>
        [System.Runtime.InteropServices.DispId(288), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnNumWidth(short nIndex);

        [System.Runtime.InteropServices.DispId(288), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnNumWidth(short nIndex, short p1);

        /// <summary>
        /// A short per column, so the largest value that can be set is 32767.
        /// </summary>
        [System.Runtime.InteropServices.DispId(289), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnNumDecimals(short nIndex);

        [System.Runtime.InteropServices.DispId(289), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnNumDecimals(short nIndex, short p1);

        /// <summary>
        /// A per-column VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(290), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ColumnColorNegatives(short nIndex);

        [System.Runtime.InteropServices.DispId(290), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnColorNegatives(short nIndex, bool p1);

        /// <summary>
        /// Reads a row's text by int position. get_CellText reads by row and column instead.
        /// </summary>
        [System.Runtime.InteropServices.DispId(291), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ItemText(int nIndex);

        /// <summary>
        /// The row comes first and the text last. AddItem and InsertItem also take text when they
        /// create a row.
        /// </summary>
        [System.Runtime.InteropServices.DispId(291), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ItemText(int nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);

        /// <summary>
        /// A short per style, like ColumnTextAlign. get_CellAlignment reads a cell's alignment but
        /// has no setter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(292), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_StyleAlignment(short nIndex);

        [System.Runtime.InteropServices.DispId(292), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleAlignment(short nIndex, short p1);

        /// <summary>
        /// Also a short, like ItemFontBold: the value crosses unconverted. get_CellReadOnly below
        /// returns bool, so reading a cell's flag and writing a style's flag use different types.
        /// </summary>
        [System.Runtime.InteropServices.DispId(293), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_StyleReadOnly(short nIndex);

        /// <summary>
        /// Comparing this with get_CellReadOnly needs a conversion on one side, for example
        /// readOnly ? (short)1 : (short)0 going in, or value != 0 coming out. Which short counts as
        /// true is not fixed by this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispId(293), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleReadOnly(short nIndex, short p1);

        /// <summary>
        /// Style colors use the same OLE_COLOR layout: 0x000000FF is red and 0x00FF0000 is blue.
        /// </summary>
        [System.Runtime.InteropServices.DispId(294), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_StyleBackColor(short nIndex);

        /// <summary>
        /// Sets the color held by one style number. get_CellBackColor reads a cell's back color and
        /// has no setter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(294), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleBackColor(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// StyleLineTop, StyleLineBottom, StyleLineLeft and StyleLineRight are four separate shorts
        /// at DispIds 295 to 298, one per edge. The edge colors follow at 299 to 302 in the same
        /// order.
        /// </summary>
        [System.Runtime.InteropServices.DispId(295), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_StyleLineTop(short nIndex);

        /// <summary>
        /// The style number comes first and the edge value last; both are short.
        /// </summary>
        [System.Runtime.InteropServices.DispId(295), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleLineTop(short nIndex, short p1);

        [System.Runtime.InteropServices.DispId(296), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_StyleLineBottom(short nIndex);

        [System.Runtime.InteropServices.DispId(296), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleLineBottom(short nIndex, short p1);

        [System.Runtime.InteropServices.DispId(297), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_StyleLineLeft(short nIndex);

        [System.Runtime.InteropServices.DispId(297), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleLineLeft(short nIndex, short p1);

        [System.Runtime.InteropServices.DispId(298), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_StyleLineRight(short nIndex);

        [System.Runtime.InteropServices.DispId(298), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleLineRight(short nIndex, short p1);

        /// <summary>
        /// The edge colors use OLE_COLOR like every other color here. get_CellColorTop to
        /// get_CellColorRight, at 312 to 315, read the same four edges for one cell.
        /// </summary>
        [System.Runtime.InteropServices.DispId(299), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_StyleColorTop(short nIndex);

        [System.Runtime.InteropServices.DispId(299), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleColorTop(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        [System.Runtime.InteropServices.DispId(300), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_StyleColorBottom(short nIndex);

        [System.Runtime.InteropServices.DispId(300), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleColorBottom(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        [System.Runtime.InteropServices.DispId(301), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_StyleColorLeft(short nIndex);

        [System.Runtime.InteropServices.DispId(301), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleColorLeft(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        [System.Runtime.InteropServices.DispId(302), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_StyleColorRight(short nIndex);

        [System.Runtime.InteropServices.DispId(302), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleColorRight(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// The text color per style, separate from the four edge colors.
        /// </summary>
        [System.Runtime.InteropServices.DispId(303), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_StyleForeColor(short nIndex);

        [System.Runtime.InteropServices.DispId(303), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleForeColor(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// A short per style. The grid-level fonts FontIndex1 to FontIndex4 are StdFont properties
        /// at DispIds 120 to 123.
        /// </summary>
        [System.Runtime.InteropServices.DispId(304), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_StyleFontIndex(short nIndex);

        [System.Runtime.InteropServices.DispId(304), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleFontIndex(short nIndex, short p1);

        /// <summary>
        /// Text per style, as a BSTR in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispId(305), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_StyleDescription(short nIndex);

        [System.Runtime.InteropServices.DispId(305), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleDescription(short nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);

        /// <summary>
        /// A per-column VARIANT_BOOL. The NullEntry notification reports an int row and a short
        /// column.
        /// </summary>
        [System.Runtime.InteropServices.DispId(306), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ColumnAllowNulls(short nIndex);

        [System.Runtime.InteropServices.DispId(306), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnAllowNulls(short nIndex, bool p1);

        /// <summary>
        /// Style numbers per column use the same short as get_CellStyle uses per cell.
        /// </summary>
        [System.Runtime.InteropServices.DispId(307), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnStyle(short nIndex);

        [System.Runtime.InteropServices.DispId(307), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnStyle(short nIndex, short p1);

        /// <summary>
        /// The per-cell border, color, alignment and read-only members from here to DispId 319 have
        /// getters only. The only per-cell setters in this interface are CellText, CellStyle,
        /// CellValue, CellDate and CellTime, so any other cell appearance is changed through a
        /// style number and the Style members.
        /// </summary>
        [System.Runtime.InteropServices.DispId(308), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_CellLineTop(int nIndex, short nColumn);

        /// <summary>
        /// The edge getters take the row as an int and the column as a short. A row held in a long
        /// needs an explicit (int) cast, which wraps above 2,147,483,647.
        /// </summary>
        [System.Runtime.InteropServices.DispId(309), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_CellLineBottom(int nIndex, short nColumn);

        [System.Runtime.InteropServices.DispId(310), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_CellLineLeft(int nIndex, short nColumn);

        [System.Runtime.InteropServices.DispId(311), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_CellLineRight(int nIndex, short nColumn);

        /// <summary>
        /// Getter only. The layout is the same OLE_COLOR as the style colors, read for one cell by
        /// row (int) and column (short).
        /// </summary>
        [System.Runtime.InteropServices.DispId(312), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_CellColorTop(int nIndex, short nColumn);

        [System.Runtime.InteropServices.DispId(313), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_CellColorBottom(int nIndex, short nColumn);

        [System.Runtime.InteropServices.DispId(314), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_CellColorLeft(int nIndex, short nColumn);

        [System.Runtime.InteropServices.DispId(315), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_CellColorRight(int nIndex, short nColumn);

        /// <summary>
        /// Writing goes through a style instead. For example, s = AddStyle(), then
        /// set_StyleBackColor(s, 0x000080FF), then set_CellStyle(5, 2, s) names that style for row
        /// 5, column 2.
        /// </summary>
        [System.Runtime.InteropServices.DispId(316), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_CellBackColor(int nIndex, short nColumn);

        [System.Runtime.InteropServices.DispId(317), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_CellForeColor(int nIndex, short nColumn);

        /// <summary>
        /// A short, like StyleAlignment and ColumnTextAlign, not an enumAlign.
        /// </summary>
        [System.Runtime.InteropServices.DispId(318), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_CellAlignment(int nIndex, short nColumn);

        /// <summary>
        /// Returns bool while StyleReadOnly is short, so a value read here cannot be passed
        /// straight to set_StyleReadOnly.
        /// </summary>
        [System.Runtime.InteropServices.DispId(319), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_CellReadOnly(int nIndex, short nColumn);

        /// <summary>
        /// Declared as bool, unlike StyleReadOnly and the other Style flags, which are short.
        /// </summary>
        [System.Runtime.InteropServices.DispId(320), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_StyleBorderPriority(short nIndex);

        /// <summary>
        /// Takes a C# bool directly, unlike set_StyleReadOnly and the edge setters, which take
        /// short.
        /// </summary>
        [System.Runtime.InteropServices.DispId(320), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_StyleBorderPriority(short nIndex, bool p1);

        /// <summary>
        /// The style is a short number, the same type that AddStyle returns and the Style* members
        /// take as nIndex.
        /// </summary>
        [System.Runtime.InteropServices.DispId(321), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_CellStyle(int nIndex, short nColumn);

        /// <summary>
        /// The row is an int and comes first, then the column as a short, then the style number as
        /// the put value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(321), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_CellStyle(int nIndex, short nColumn, short p2);

        /// <summary>
        /// The cell value crosses as a double, so large whole numbers and decimal fractions have
        /// the same precision limits as ColumnSum.
        /// </summary>
        [System.Runtime.InteropServices.DispId(322), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        double get_CellValue(int nIndex, short nColumn);

        /// <summary>
        /// Row, column, then the double. A decimal needs an explicit (double) cast, and 1234567.89m
        /// becomes the nearest double rather than the exact decimal.
        /// </summary>
        [System.Runtime.InteropServices.DispId(322), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_CellValue(int nIndex, short nColumn, double p2);

        /// <summary>
        /// Per-row text that crosses as a BSTR in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispId(323), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ItemCargo(int nIndex);

        /// <summary>
        /// The row comes first and the text last. get_ItemData and set_ItemData hold a separate int
        /// for the same row.
        /// </summary>
        [System.Runtime.InteropServices.DispId(323), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ItemCargo(int nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);

        /// <summary>
        /// Holds 32 bits per row. A 64-bit value such as an IntPtr on a 64-bit process does not fit
        /// without loss.
        /// </summary>
        [System.Runtime.InteropServices.DispId(324), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int get_ItemData(int nIndex);

        /// <summary>
        /// The put value is a 32-bit int. Anything wider has to be narrowed by the caller first.
        /// </summary>
        [System.Runtime.InteropServices.DispId(324), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ItemData(int nIndex, int p1);

        /// <summary>
        /// A per-row VARIANT_BOOL. MultiSelect at DispId 127 is a single grid-wide bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(325), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ItemSelect(int nIndex);

        [System.Runtime.InteropServices.DispId(325), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ItemSelect(int nIndex, bool p1);

        /// <summary>
        /// Getter only, at DispId 326, outside the getter-only block at 308 to 319. get_CellText at
        /// 286 is the writable text for the same row and column.
        /// </summary>
        [System.Runtime.InteropServices.DispId(326), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_CellDisplayText(int nIndex, short nColumn);

        /// <summary>
        /// The limit is a short, so the largest value that can be set is 32767. ComboItemCount and
        /// AddComboItem also use short positions.
        /// </summary>
        [System.Runtime.InteropServices.DispId(327), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ComboMaxItems(short nIndex);

        /// <summary>
        /// The combo comes first and the limit second; both are short. A limit of 50000 cast to
        /// short becomes -15536.
        /// </summary>
        [System.Runtime.InteropServices.DispId(327), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboMaxItems(short nIndex, short p1);

        /// <summary>
        /// A short per combo.
        /// </summary>
        [System.Runtime.InteropServices.DispId(328), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ComboSaveItems(short nIndex);

        [System.Runtime.InteropServices.DispId(328), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboSaveItems(short nIndex, short p1);

        /// <summary>
        /// A short per combo. ComboHeaderCaption and ComboHeaderWidth address a column within one
        /// combo by combo number and column.
        /// </summary>
        [System.Runtime.InteropServices.DispId(329), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ComboColumns(short nIndex);

        [System.Runtime.InteropServices.DispId(329), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboColumns(short nIndex, short p1);

        /// <summary>
        /// A short per combo, while the grid's HeaderBorder property uses enumBorder.
        /// </summary>
        [System.Runtime.InteropServices.DispId(330), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ComboHeaderBorder(short nIndex);

        [System.Runtime.InteropServices.DispId(330), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboHeaderBorder(short nIndex, short p1);

        /// <summary>
        /// A per-combo VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(331), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ComboAutoComplete(short nIndex);

        [System.Runtime.InteropServices.DispId(331), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboAutoComplete(short nIndex, bool p1);

        /// <summary>
        /// Per combo. The grid-wide DisplayHeader property is a separate bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(332), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ComboDisplayHeader(short nIndex);

        [System.Runtime.InteropServices.DispId(332), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboDisplayHeader(short nIndex, bool p1);

        /// <summary>
        /// A per-combo OLE_COLOR. ComboBorderColor, ComboAltColorEven, ComboAltColorOdd and the
        /// combo line colors are single properties on the grid, not per combo.
        /// </summary>
        [System.Runtime.InteropServices.DispId(333), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_ComboBackColor(short nIndex);

        [System.Runtime.InteropServices.DispId(333), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboBackColor(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// A per-combo text color in the same OLE_COLOR form.
        /// </summary>
        [System.Runtime.InteropServices.DispId(334), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_ComboForeColor(short nIndex);

        [System.Runtime.InteropServices.DispId(334), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboForeColor(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// A per-combo header color. ComboHeaderFont is a single grid property.
        /// </summary>
        [System.Runtime.InteropServices.DispId(335), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_ComboHeaderBackColor(short nIndex);

        [System.Runtime.InteropServices.DispId(335), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboHeaderBackColor(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        [System.Runtime.InteropServices.DispId(336), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_ComboHeaderForeColor(short nIndex);

        [System.Runtime.InteropServices.DispId(336), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboHeaderForeColor(short nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] uint p1);

        /// <summary>
        /// A short per combo.
        /// </summary>
        [System.Runtime.InteropServices.DispId(337), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ComboDataColumn(short nIndex);

        [System.Runtime.InteropServices.DispId(337), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboDataColumn(short nIndex, short p1);

        /// <summary>
        /// Both arguments are short, and the first is the combo, not a grid column. Swapped
        /// arguments compile and address the wrong header.
        /// </summary>
        [System.Runtime.InteropServices.DispId(338), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ComboHeaderCaption(short nIndex, short nColumn);

        /// <summary>
        /// Combo, column, then the text; the value comes last, as in every setter with two indexes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(338), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboHeaderCaption(short nIndex, short nColumn, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p2);

        /// <summary>
        /// Same combo-then-column order as ComboHeaderCaption, with two shorts that compile when
        /// swapped.
        /// </summary>
        [System.Runtime.InteropServices.DispId(339), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ComboHeaderWidth(short nIndex, short nColumn);

        /// <summary>
        /// All three arguments are short, so set_ComboHeaderWidth(1, 2, 80) and
        /// set_ComboHeaderWidth(2, 1, 80) both compile and address different headers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(339), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboHeaderWidth(short nIndex, short nColumn, short p2);

        /// <summary>
        /// A short per grid column.
        /// </summary>
        [System.Runtime.InteropServices.DispId(340), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnComboType(short nIndex);

        [System.Runtime.InteropServices.DispId(340), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnComboType(short nIndex, short p1);

        /// <summary>
        /// The list is held as a short, the same type that AddCombo returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(341), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnComboList(short nIndex);

        /// <summary>
        /// Writes an AddCombo number into a grid column. The type does not tie the value to a combo
        /// that exists.
        /// </summary>
        [System.Runtime.InteropServices.DispId(341), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnComboList(short nIndex, short p1);

        /// <summary>
        /// A per-combo bool. The even and odd colors are the grid properties ComboAltColorEven and
        /// ComboAltColorOdd.
        /// </summary>
        [System.Runtime.InteropServices.DispId(342), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ComboAltColors(short nIndex);

        [System.Runtime.InteropServices.DispId(342), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboAltColors(short nIndex, bool p1);

        /// <summary>
        /// A per-combo bool. ComboVertLineColor is a single grid property.
        /// </summary>
        [System.Runtime.InteropServices.DispId(343), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ComboVertLines(short nIndex);

        [System.Runtime.InteropServices.DispId(343), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboVertLines(short nIndex, bool p1);

        /// <summary>
        /// A per-combo bool, with ComboHorzLineColor as the single grid property for its color.
        /// </summary>
        [System.Runtime.InteropServices.DispId(344), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ComboHorzLines(short nIndex);

        [System.Runtime.InteropServices.DispId(344), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboHorzLines(short nIndex, bool p1);

        /// <summary>
        /// Both arguments are short, so swapping the combo number with the item position still
        /// compiles and reads a different item. The combo number always comes first.
        /// </summary>
        [System.Runtime.InteropServices.DispId(345), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ComboItemText(short nCombo, short nIndex);

        /// <summary>
        /// Combo number first, item position second, and the text last, as the put value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(345), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboItemText(short nCombo, short nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p2);

        /// <summary>
        /// The picture is stored as a short image number, the same type that AddImage returns, and
        /// not as a picture object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(346), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ComboItemPicture(short nCombo, short nIndex);

        /// <summary>
        /// Combo, item, then image number: three shorts, so any order compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispId(346), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboItemPicture(short nCombo, short nIndex, short p2);

        /// <summary>
        /// The argument is named nColumn, but it is the same short column position that other
        /// Column* members call nIndex.
        /// </summary>
        [System.Runtime.InteropServices.DispId(347), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ColumnDropCalendar(short nColumn);

        /// <summary>
        /// A per-column bool. CalendarAlign is a single grid property that uses enumAlign.
        /// </summary>
        [System.Runtime.InteropServices.DispId(347), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnDropCalendar(short nColumn, bool p1);

        /// <summary>
        /// The mask crosses as a BSTR. ComboDataMask at DispId 357 holds one mask per combo.
        /// </summary>
        [System.Runtime.InteropServices.DispId(348), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ColumnDataMask(short nColumn);

        [System.Runtime.InteropServices.DispId(348), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnDataMask(short nColumn, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);

        /// <summary>
        /// A short, so the largest limit that can be set is 32767.
        /// </summary>
        [System.Runtime.InteropServices.DispId(349), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnMaxChars(short nColumn);

        [System.Runtime.InteropServices.DispId(349), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnMaxChars(short nColumn, short p1);

        /// <summary>
        /// A short per column. The CheckClick notification reports an int row, a short column and a
        /// bool status.
        /// </summary>
        [System.Runtime.InteropServices.DispId(350), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnCheckType(short nColumn);

        [System.Runtime.InteropServices.DispId(350), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnCheckType(short nColumn, short p1);

        /// <summary>
        /// A DateTime crosses as an OLE Automation DATE: days since 30 Dec 1899 as a double, with
        /// the time of day as the fraction. For example, 1 Jan 1900 12:00 is 2.5. DateTime.MinValue
        /// converts to 0.0, so an unset DateTime written here reads back as 30 Dec 1899 00:00. Any
        /// other date before 1 Jan 0100 throws OverflowException in the conversion before the call
        /// reaches the control. DATE carries no DateTimeKind, so a value read back has Kind
        /// Unspecified.
        /// </summary>
        [System.Runtime.InteropServices.DispId(351), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        System.DateTime get_CellDate(int nIndex, short nColumn);

        /// <summary>
        /// Same DATE conversion as the getter. The time of day written here travels in the
        /// fractional part of the same value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(351), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_CellDate(int nIndex, short nColumn, System.DateTime p2);

        /// <summary>
        /// The time comes back as an int, not as a DATE, so it does not get the DateTime conversion
        /// used by get_CellDate.
        /// </summary>
        [System.Runtime.InteropServices.DispId(352), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int get_CellTime(int nIndex, short nColumn);

        /// <summary>
        /// Takes an int, so a TimeSpan or DateTime has to be turned into a number first. This
        /// declaration does not fix the unit.
        /// </summary>
        [System.Runtime.InteropServices.DispId(352), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_CellTime(int nIndex, short nColumn, int p2);

        /// <summary>
        /// A per-combo VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(353), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ComboSort(short nIndex);

        [System.Runtime.InteropServices.DispId(353), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboSort(short nIndex, bool p1);

        /// <summary>
        /// A per-combo VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(354), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ComboAutoSwap(short nIndex);

        [System.Runtime.InteropServices.DispId(354), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboAutoSwap(short nIndex, bool p1);

        /// <summary>
        /// A per-row bool, by int row. The Appended notification also reports an int row.
        /// </summary>
        [System.Runtime.InteropServices.DispId(355), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ItemAppended(int nIndex);

        [System.Runtime.InteropServices.DispId(355), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ItemAppended(int nIndex, bool p1);

        /// <summary>
        /// ListImage exchanges the StdPicture itself, looked up by the same short image number that
        /// AddImage returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(356), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        stdole.StdPicture get_ListImage(short nIndex);

        /// <summary>
        /// Writes a picture under a number the caller already holds. AddImage is the member that
        /// hands out a new number.
        /// </summary>
        [System.Runtime.InteropServices.DispId(356), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ListImage(short nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture p1);

        /// <summary>
        /// Per-combo mask text, as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(357), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ComboDataMask(short nIndex);

        [System.Runtime.InteropServices.DispId(357), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboDataMask(short nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);

        /// <summary>
        /// ColumnDateType, ColumnTimeType, ColumnNumericType and ColumnCurrencyType are four shorts
        /// per column at DispIds 358 to 361, each with its own getter and setter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(358), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnDateType(short nIndex);

        [System.Runtime.InteropServices.DispId(358), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnDateType(short nIndex, short p1);

        [System.Runtime.InteropServices.DispId(359), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnTimeType(short nIndex);

        [System.Runtime.InteropServices.DispId(359), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnTimeType(short nIndex, short p1);

        [System.Runtime.InteropServices.DispId(360), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnNumericType(short nIndex);

        [System.Runtime.InteropServices.DispId(360), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnNumericType(short nIndex, short p1);

        [System.Runtime.InteropServices.DispId(361), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnCurrencyType(short nIndex);

        [System.Runtime.InteropServices.DispId(361), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnCurrencyType(short nIndex, short p1);

        /// <summary>
        /// A per-row bool, by int row. The Deleted notification also reports an int row.
        /// </summary>
        [System.Runtime.InteropServices.DispId(362), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool get_ItemDeleted(int nIndex);

        [System.Runtime.InteropServices.DispId(362), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ItemDeleted(int nIndex, bool p1);

        /// <summary>
        /// A short per column, while the grid's HeaderAlign property is an enumAlign.
        /// </summary>
        [System.Runtime.InteropServices.DispId(363), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short get_ColumnHeaderAlign(short nIndex);

        [System.Runtime.InteropServices.DispId(363), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnHeaderAlign(short nIndex, short p1);

        /// <summary>
        /// An int key, wider than the short column position it belongs to. FindColumnKeyID takes
        /// the same int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(364), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int get_ColumnKeyID(short nIndex);

        /// <summary>
        /// The column comes first and the key second, as an int. A key such as 100000 fits here
        /// even though it could never be a column position.
        /// </summary>
        [System.Runtime.InteropServices.DispId(364), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ColumnKeyID(short nIndex, int p1);

        /// <summary>
        /// Same combo-then-item order as get_ComboItemText. This text is a separate value from the
        /// one that member returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(365), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ComboItemDataText(short nCombo, short nIndex);

        /// <summary>
        /// Combo, item, then the text. DispId 365 is the highest number in the interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(365), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_ComboItemDataText(short nCombo, short nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p2);
    }

    #endregion
}
