/*
 * Turns each notification of the grid's event interface into a Raise call on one AxctGrid. Every
 * method wraps its arguments in the matching _DctGridEvents_*Event object, or in a new EventArgs
 * when the notification carries none, and passes it to the parent with the parent itself as
 * sender. Where the interface passes an argument by reference, the method copies that field back
 * from the event object after the Raise call returns, so the value the handlers left is the value
 * that goes back out. The only state is the parent reference, which every method shares and the
 * constructor fixes.
 */
namespace AxCTGRIDLib
{
    /// <summary>
    /// The sink that CreateSink connects to the control: each notification of _DctGridEvents becomes
    /// the matching event of its AxctGrid, and a by-reference argument that a handler changed goes back
    /// to the control.
    /// </summary>
    public class AxctGridEventMulticaster : CTGRIDLib._DctGridEvents
    {
        /// <summary>
        /// The AxctGrid that every forwarded event is raised on. It is also the sender each handler
        /// receives, so handlers see the grid wrapper and never this sink object. It is assigned
        /// once in the constructor and read by every method.
        /// </summary>
        private AxctGrid parent;

        /// <summary>
        /// parent must be non-null. Nothing checks it here, and every notification method
        /// dereferences it, so a null passed in throws NullReferenceException at the first event
        /// rather than at construction.
        /// </summary>
        public AxctGridEventMulticaster(AxctGrid parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// Click, DblClick and FirstDraw carry no data, so each call builds a new EventArgs instead
        /// of a typed event object, and nothing is read back afterwards.
        /// </summary>
        public virtual void Click()
        {
            this.parent.RaiseOnClickEvent(this.parent, new System.EventArgs());
        }

        public virtual void DblClick()
        {
            this.parent.RaiseOnDblClick(this.parent, new System.EventArgs());
        }

        /// <summary>
        /// KeyCode goes into the event object and is copied back from e.keyCode once the handlers
        /// have run. If a handler changes it from 65 to 0, the method returns 0 through KeyCode.
        /// Shift is passed by value, so any change a handler makes to it is dropped.
        /// </summary>
        public virtual void KeyDown(ref short KeyCode, short Shift)
        {
            _DctGridEvents_KeyDownEvent e = new _DctGridEvents_KeyDownEvent(KeyCode, Shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, e);
            // This copy must stay after the Raise call. Placed before it, the method would always
            // hand back the original key and ignore the handlers.
            KeyCode = e.keyCode;
        }

        /// <summary>
        /// Same read-back as KeyDown, for the single KeyAscii value: a handler that sets e.keyAscii
        /// from 97 to 65 makes the method return 65.
        /// </summary>
        public virtual void KeyPress(ref short KeyAscii)
        {
            _DctGridEvents_KeyPressEvent e = new _DctGridEvents_KeyPressEvent(KeyAscii);
            this.parent.RaiseOnKeyPressEvent(this.parent, e);
            KeyAscii = e.keyAscii;
        }

        /// <summary>
        /// Mirrors KeyDown: only KeyCode travels back, and Shift stays as it arrived.
        /// </summary>
        public virtual void KeyUp(ref short KeyCode, short Shift)
        {
            _DctGridEvents_KeyUpEvent e = new _DctGridEvents_KeyUpEvent(KeyCode, Shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, e);
            KeyCode = e.keyCode;
        }

        /// <summary>
        /// Every mouse argument is passed by value, so the event object is dropped after the Raise
        /// call. A handler that edits its fields changes nothing that this method returns.
        /// MouseMove and MouseUp work the same way.
        /// </summary>
        public virtual void MouseDown(short Button, short Shift, int x, int y)
        {
            _DctGridEvents_MouseDownEvent e = new _DctGridEvents_MouseDownEvent(Button, Shift, x, y);
            this.parent.RaiseOnMouseDownEvent(this.parent, e);
        }

        public virtual void MouseMove(short Button, short Shift, int x, int y)
        {
            _DctGridEvents_MouseMoveEvent e = new _DctGridEvents_MouseMoveEvent(Button, Shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(this.parent, e);
        }

        public virtual void MouseUp(short Button, short Shift, int x, int y)
        {
            _DctGridEvents_MouseUpEvent e = new _DctGridEvents_MouseUpEvent(Button, Shift, x, y);
            this.parent.RaiseOnMouseUpEvent(this.parent, e);
        }

        /// <summary>
        /// The cell notifications from here on pass the row as an int and the column as a short, in
        /// that order, and read nothing back.
        /// </summary>
        public virtual void AfterCellEdit(int nIndex, short nColumn)
        {
            _DctGridEvents_AfterCellEditEvent e = new _DctGridEvents_AfterCellEditEvent(nIndex, nColumn);
            this.parent.RaiseOnAfterCellEdit(this.parent, e);
        }

        public virtual void AfterCellExit(int nIndex, short nColumn)
        {
            _DctGridEvents_AfterCellExitEvent e = new _DctGridEvents_AfterCellExitEvent(nIndex, nColumn);
            this.parent.RaiseOnAfterCellExit(this.parent, e);
        }

        public virtual void AfterCellWrite(int nIndex, short nColumn)
        {
            _DctGridEvents_AfterCellWriteEvent e = new _DctGridEvents_AfterCellWriteEvent(nIndex, nColumn);
            this.parent.RaiseOnAfterCellWrite(this.parent, e);
        }

        public virtual void BeforeCellEdit(int nIndex, short nColumn)
        {
            _DctGridEvents_BeforeCellEditEvent e = new _DctGridEvents_BeforeCellEditEvent(nIndex, nColumn);
            this.parent.RaiseOnBeforeCellEdit(this.parent, e);
        }

        public virtual void CellClick(int nIndex, short nColumn)
        {
            _DctGridEvents_CellClickEvent e = new _DctGridEvents_CellClickEvent(nIndex, nColumn);
            this.parent.RaiseOnCellClick(this.parent, e);
        }

        public virtual void CellDblClick(int nIndex, short nColumn)
        {
            _DctGridEvents_CellDblClickEvent e = new _DctGridEvents_CellDblClickEvent(nIndex, nColumn);
            this.parent.RaiseOnCellDblClick(this.parent, e);
        }

        public virtual void Change(int nIndex)
        {
            _DctGridEvents_ChangeEvent e = new _DctGridEvents_ChangeEvent(nIndex);
            this.parent.RaiseOnChange(this.parent, e);
        }

        /// <summary>
        /// bStatus is passed by value. Handlers can read it from the event object, but they cannot
        /// change what this method hands back.
        /// </summary>
        public virtual void CheckClick(int nIndex, short nColumn, bool bStatus)
        {
            _DctGridEvents_CheckClickEvent e = new _DctGridEvents_CheckClickEvent(nIndex, nColumn, bStatus);
            this.parent.RaiseOnCheckClick(this.parent, e);
        }

        public virtual void ColumnResize(short nColumn, short nWidth)
        {
            _DctGridEvents_ColumnResizeEvent e = new _DctGridEvents_ColumnResizeEvent(nColumn, nWidth);
            this.parent.RaiseOnColumnResize(this.parent, e);
        }

        /// <summary>
        /// The short error code comes first and the int row second, the reverse of the
        /// row-then-column order that the cell notifications use.
        /// </summary>
        public virtual void CtrlError(short nError, int nIndex)
        {
            _DctGridEvents_CtrlErrorEvent e = new _DctGridEvents_CtrlErrorEvent(nError, nIndex);
            this.parent.RaiseOnCtrlError(this.parent, e);
        }

        public virtual void FirstDraw()
        {
            this.parent.RaiseOnFirstDraw(this.parent, new System.EventArgs());
        }

        public virtual void HeaderClick(short nColumn)
        {
            _DctGridEvents_HeaderClickEvent e = new _DctGridEvents_HeaderClickEvent(nColumn);
            this.parent.RaiseOnHeaderClick(this.parent, e);
        }

        public virtual void HeaderDblClick(short nColumn)
        {
            _DctGridEvents_HeaderDblClickEvent e = new _DctGridEvents_HeaderDblClickEvent(nColumn);
            this.parent.RaiseOnHeaderDblClick(this.parent, e);
        }

        public virtual void RightClick(int nIndex, short nColumn)
        {
            _DctGridEvents_RightClickEvent e = new _DctGridEvents_RightClickEvent(nIndex, nColumn);
            this.parent.RaiseOnRightClick(this.parent, e);
        }

        public virtual void EditComplete(short nReason)
        {
            _DctGridEvents_EditCompleteEvent e = new _DctGridEvents_EditCompleteEvent(nReason);
            this.parent.RaiseOnEditComplete(this.parent, e);
        }

        public virtual void PreSort(short nColumn)
        {
            _DctGridEvents_PreSortEvent e = new _DctGridEvents_PreSortEvent(nColumn);
            this.parent.RaiseOnPreSort(this.parent, e);
        }

        /// <summary>
        /// bSorted is passed by value, so, like CheckClick's status, handlers can only read it.
        /// </summary>
        public virtual void ColumnSorted(short nColumn, bool bSorted)
        {
            _DctGridEvents_ColumnSortedEvent e = new _DctGridEvents_ColumnSortedEvent(nColumn, bSorted);
            this.parent.RaiseOnColumnSorted(this.parent, e);
        }

        public virtual void NullEntry(int nIndex, short nColumn)
        {
            _DctGridEvents_NullEntryEvent e = new _DctGridEvents_NullEntryEvent(nIndex, nColumn);
            this.parent.RaiseOnNullEntry(this.parent, e);
        }

        public virtual void SetTips(int nValue)
        {
            _DctGridEvents_SetTipsEvent e = new _DctGridEvents_SetTipsEvent(nValue);
            this.parent.RaiseOnSetTips(this.parent, e);
        }

        public virtual void CellOver(int nIndex, short nColumn)
        {
            _DctGridEvents_CellOverEvent e = new _DctGridEvents_CellOverEvent(nIndex, nColumn);
            this.parent.RaiseOnCellOver(this.parent, e);
        }

        public virtual void PrePrint(short nPaperSize, short nOrientation)
        {
            _DctGridEvents_PrePrintEvent e = new _DctGridEvents_PrePrintEvent(nPaperSize, nOrientation);
            this.parent.RaiseOnPrePrint(this.parent, e);
        }

        public virtual void VirtAddItem(int nIndex, int nPos)
        {
            _DctGridEvents_VirtAddItemEvent e = new _DctGridEvents_VirtAddItemEvent(nIndex, nPos);
            this.parent.RaiseOnVirtAddItem(this.parent, e);
        }

        public virtual void Appended(int nIndex)
        {
            _DctGridEvents_AppendedEvent e = new _DctGridEvents_AppendedEvent(nIndex);
            this.parent.RaiseOnAppended(this.parent, e);
        }

        public virtual void Deleted(int nIndex)
        {
            _DctGridEvents_DeletedEvent e = new _DctGridEvents_DeletedEvent(nIndex);
            this.parent.RaiseOnDeleted(this.parent, e);
        }

        /// <summary>
        /// Two values travel back after the handlers run: nKeyCode and bCancel. A handler that sets
        /// e.bCancel to true makes bCancel true on return, and one that sets e.nKeyCode to 0 makes
        /// the method return 0. nItem, nColumn and nShift are passed by value.
        /// </summary>
        public virtual void CellKeyDown(int nItem, short nColumn, ref short nKeyCode, short nShift, ref bool bCancel)
        {
            _DctGridEvents_CellKeyDownEvent e = new _DctGridEvents_CellKeyDownEvent(nItem, nColumn, nKeyCode, nShift, bCancel);
            this.parent.RaiseOnCellKeyDown(this.parent, e);
            // Both copies must come after the Raise call, or the handlers' changes are lost.
            nKeyCode = e.nKeyCode;
            bCancel = e.bCancel;
        }

        public virtual void CellKeyUp(int nItem, short nColumn, ref short nKeyCode, short nShift, ref bool bCancel)
        {
            _DctGridEvents_CellKeyUpEvent e = new _DctGridEvents_CellKeyUpEvent(nItem, nColumn, nKeyCode, nShift, bCancel);
            this.parent.RaiseOnCellKeyUp(this.parent, e);
            nKeyCode = e.nKeyCode;
            bCancel = e.bCancel;
        }

        /// <summary>
        /// Works like CellKeyDown without the shift argument: nKeyAscii and bCancel are copied back
        /// from the event object after the handlers run.
        /// </summary>
        public virtual void CellKeyPress(int nItem, short nColumn, ref short nKeyAscii, ref bool bCancel)
        {
            _DctGridEvents_CellKeyPressEvent e = new _DctGridEvents_CellKeyPressEvent(nItem, nColumn, nKeyAscii, bCancel);
            this.parent.RaiseOnCellKeyPress(this.parent, e);
            nKeyAscii = e.nKeyAscii;
            bCancel = e.bCancel;
        }

        /// <summary>
        /// The parameter named Error is an ADODB.Errors collection. It is only wrapped and passed
        /// on, and nothing is read back.
        /// </summary>
        public virtual void DBError(ADODB.Errors Error)
        {
            _DctGridEvents_DBErrorEvent e = new _DctGridEvents_DBErrorEvent(Error);
            this.parent.RaiseOnDBError(this.parent, e);
        }

        public virtual void ComboItemSelected(short nCombo, short nIndex)
        {
            _DctGridEvents_ComboItemSelectedEvent e = new _DctGridEvents_ComboItemSelectedEvent(nCombo, nIndex);
            this.parent.RaiseOnComboItemSelected(this.parent, e);
        }

        /// <summary>
        /// Takes only the row, like Change, and has no by-reference argument. Unlike CellKeyDown,
        /// it gives handlers no cancel value to send back.
        /// </summary>
        public virtual void BeforeChange(int nIndex)
        {
            _DctGridEvents_BeforeChangeEvent e = new _DctGridEvents_BeforeChangeEvent(nIndex);
            this.parent.RaiseOnBeforeChange(this.parent, e);
        }
    }
}
