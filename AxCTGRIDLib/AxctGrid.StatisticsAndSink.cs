/*
 * Wraps a COM grid control hosted through AxHost. The public methods forward combo, sort and
 * column-statistics calls to the ocx interface, and the AxHost overrides connect the control's
 * events. AttachInterfaces casts the hosted object to _DctGrid and stores it in ocx. CreateSink
 * then passes that same ocx, plus a new AxctGridEventMulticaster built on this instance, to a
 * ConnectionPointCookie, and DetachSink later disconnects that cookie. Each forwarding method
 * checks ocx first and throws InvalidActiveXStateException when it is null. Each internal RaiseOn
 * method calls one handler field with the sender and argument it receives, and skips the call when
 * nothing is subscribed.
 */
namespace AxCTGRIDLib
{

  public partial class AxctGrid : System.Windows.Forms.AxHost
  {
    // methods
    public virtual short AddComboItem(short nIndex, string strText)
    {
      // ocx stays null until AttachInterfaces has succeeded. A call before the control exists, or
      // after a failed cast, throws here rather than failing with a NullReferenceException. The
      // string names the member in the exception, and MethodInvoke marks it as a method call
      // rather than a property access.
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddComboItem", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Both arguments go to the control unchanged, and this wrapper does no range check on nIndex
      // or strText. The short result is returned exactly as the control gives it.
      return this.ocx.AddComboItem(nIndex, strText);
    }

    public virtual short ComboItemCount(short nIndex)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboItemCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The count comes straight from the control for the given nIndex. Nothing is cached here, so
      // every call crosses into the COM object.
      return this.ocx.ComboItemCount(nIndex);
    }

    public virtual void CancelSort()
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CancelSort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Nothing comes back, so the effect of cancelling can only be seen through the control's
      // later state or events.
      this.ocx.CancelSort();
    }

    public virtual bool SortGrid()
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SortGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The bool result is returned as the control reports it, with no interpretation in this
      // wrapper.
      return this.ocx.SortGrid();
    }

    public virtual double ColumnSumRange(short nColumn, int nStart, int nEnd)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnSumRange", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // nColumn is a short while nStart and nEnd are ints, the same widths the event argument
      // classes use for columns and indexes. For example, ColumnSumRange(2, 10, 20) forwards 2, 10
      // and 20 as given, and nothing here checks that nStart is not above nEnd.
      return this.ocx.ColumnSumRange(nColumn, nStart, nEnd);
    }

    public virtual double ColumnMax(short nColumn)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The whole-column variants take only the column. The Range variants add nStart and nEnd and
      // otherwise follow the same check-then-forward pattern.
      return this.ocx.ColumnMax(nColumn);
    }

    public virtual double ColumnMaxRange(short nColumn, int nStart, int nEnd)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnMaxRange", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return this.ocx.ColumnMaxRange(nColumn, nStart, nEnd);
    }

    public virtual double ColumnMin(short nColumn)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnMin", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      return this.ocx.ColumnMin(nColumn);
    }

    public virtual double ColumnMinRange(short nColumn, int nStart, int nEnd)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnMinRange", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // As with the sum and maximum range calls, the bounds pass through unchanged and the control
      // alone decides how they are applied.
      return this.ocx.ColumnMinRange(nColumn, nStart, nEnd);
    }

    public virtual double ColumnAvg(short nColumn)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnAvg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The double comes from the control unchanged; no division or rounding happens in this
      // wrapper.
      return this.ocx.ColumnAvg(nColumn);
    }

    protected override void CreateSink()
    {
      // Create a new instance of our event multicaster object.
      try
      {
        // Any exception thrown while creating the multicaster or the connection point is caught
        // and dropped. After such a failure the control keeps running, but no events reach the
        // RaiseOn methods, and cookie may remain unassigned.
        this.eventMulticaster = new AxctGridEventMulticaster(this);
        // This connects the multicaster to the control's _DctGridEvents connection point. ocx is
        // the event source passed here, so AttachInterfaces must already have set it. Keeping the
        // cookie in a field is what lets DetachSink undo the connection later.
        this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(CTGRIDLib._DctGridEvents));

      }
      catch (System.Exception)
      {
      }
    }

    protected override void DetachSink()
    {
      // Disconnect the sink...
      try
      {
        // If CreateSink failed before assigning cookie, this call throws and the empty catch
        // absorbs it, so detaching never lets an exception escape.
        this.cookie.Disconnect();
      }
      catch (System.Exception)
      {
      }
    }

    protected override void AttachInterfaces()
    {
      try
      {
        // The cast throws if the hosted object does not implement _DctGrid. That exception is
        // swallowed and ocx stays null, so every forwarding method will later throw
        // InvalidActiveXStateException.
        this.ocx = ((CTGRIDLib._DctGrid)(this.GetOcx()));
      }
      catch (System.Exception)
      {
      }
    }

    /// <summary>
    /// Every RaiseOn method reads one handler field and calls it only when it is non-null, because
    /// invoking a null delegate would throw. sender and e pass through untouched, so handlers see
    /// exactly the objects the caller supplied.
    /// </summary>
    internal void RaiseOnClickEvent(object sender, System.EventArgs e)
    {
      if ((this.clickEvent != null))
      {
        // With several subscribers, the multicast delegate calls them in subscription order. An
        // exception from one handler stops the remaining handlers and propagates to whoever called
        // this method.
        this.clickEvent(sender, e);
      }
    }

    internal void RaiseOnDblClick(object sender, System.EventArgs e)
    {
      if ((this.dblClick != null))
      {
        this.dblClick(sender, e);
      }
    }

    internal void RaiseOnKeyDownEvent(object sender, _DctGridEvents_KeyDownEvent e)
    {
      if ((this.keyDownEvent != null))
      {
        this.keyDownEvent(sender, e);
      }
    }

    internal void RaiseOnKeyPressEvent(object sender, _DctGridEvents_KeyPressEvent e)
    {
      if ((this.keyPressEvent != null))
      {
        this.keyPressEvent(sender, e);
      }
    }

    internal void RaiseOnKeyUpEvent(object sender, _DctGridEvents_KeyUpEvent e)
    {
      if ((this.keyUpEvent != null))
      {
        this.keyUpEvent(sender, e);
      }
    }

    internal void RaiseOnMouseDownEvent(object sender, _DctGridEvents_MouseDownEvent e)
    {
      if ((this.mouseDownEvent != null))
      {
        this.mouseDownEvent(sender, e);
      }
    }

    internal void RaiseOnMouseMoveEvent(object sender, _DctGridEvents_MouseMoveEvent e)
    {
      if ((this.mouseMoveEvent != null))
      {
        this.mouseMoveEvent(sender, e);
      }
    }

    internal void RaiseOnMouseUpEvent(object sender, _DctGridEvents_MouseUpEvent e)
    {
      if ((this.mouseUpEvent != null))
      {
        this.mouseUpEvent(sender, e);
      }
    }

    /// <summary>
    /// AfterCellEdit, AfterCellExit, AfterCellWrite and BeforeCellEdit each take an argument
    /// holding an int nIndex and a short nColumn. Only the event type differs between them.
    /// </summary>
    internal void RaiseOnAfterCellEdit(object sender, _DctGridEvents_AfterCellEditEvent e)
    {
      if ((this.afterCellEdit != null))
      {
        this.afterCellEdit(sender, e);
      }
    }

    internal void RaiseOnAfterCellExit(object sender, _DctGridEvents_AfterCellExitEvent e)
    {
      if ((this.afterCellExit != null))
      {
        this.afterCellExit(sender, e);
      }
    }

    internal void RaiseOnAfterCellWrite(object sender, _DctGridEvents_AfterCellWriteEvent e)
    {
      if ((this.afterCellWrite != null))
      {
        this.afterCellWrite(sender, e);
      }
    }

    internal void RaiseOnBeforeCellEdit(object sender, _DctGridEvents_BeforeCellEditEvent e)
    {
      if ((this.beforeCellEdit != null))
      {
        this.beforeCellEdit(sender, e);
      }
    }

    internal void RaiseOnCellClick(object sender, _DctGridEvents_CellClickEvent e)
    {
      if ((this.cellClick != null))
      {
        this.cellClick(sender, e);
      }
    }

    internal void RaiseOnCellDblClick(object sender, _DctGridEvents_CellDblClickEvent e)
    {
      if ((this.cellDblClick != null))
      {
        this.cellDblClick(sender, e);
      }
    }

    internal void RaiseOnChange(object sender, _DctGridEvents_ChangeEvent e)
    {
      if ((this.change != null))
      {
        this.change(sender, e);
      }
    }

    internal void RaiseOnCheckClick(object sender, _DctGridEvents_CheckClickEvent e)
    {
      if ((this.checkClick != null))
      {
        this.checkClick(sender, e);
      }
    }

    internal void RaiseOnColumnResize(object sender, _DctGridEvents_ColumnResizeEvent e)
    {
      if ((this.columnResize != null))
      {
        this.columnResize(sender, e);
      }
    }

    internal void RaiseOnCtrlError(object sender, _DctGridEvents_CtrlErrorEvent e)
    {
      if ((this.ctrlError != null))
      {
        this.ctrlError(sender, e);
      }
    }

    /// <summary>
    /// FirstDraw, like Click and DblClick, carries plain System.EventArgs because it has no
    /// payload. The other RaiseOn methods take one of the _DctGridEvents argument classes.
    /// </summary>
    internal void RaiseOnFirstDraw(object sender, System.EventArgs e)
    {
      if ((this.firstDraw != null))
      {
        this.firstDraw(sender, e);
      }
    }

    internal void RaiseOnHeaderClick(object sender, _DctGridEvents_HeaderClickEvent e)
    {
      if ((this.headerClick != null))
      {
        this.headerClick(sender, e);
      }
    }

    internal void RaiseOnHeaderDblClick(object sender, _DctGridEvents_HeaderDblClickEvent e)
    {
      if ((this.headerDblClick != null))
      {
        this.headerDblClick(sender, e);
      }
    }

    internal void RaiseOnRightClick(object sender, _DctGridEvents_RightClickEvent e)
    {
      if ((this.rightClick != null))
      {
        this.rightClick(sender, e);
      }
    }

    internal void RaiseOnEditComplete(object sender, _DctGridEvents_EditCompleteEvent e)
    {
      if ((this.editComplete != null))
      {
        this.editComplete(sender, e);
      }
    }

    internal void RaiseOnPreSort(object sender, _DctGridEvents_PreSortEvent e)
    {
      if ((this.preSort != null))
      {
        this.preSort(sender, e);
      }
    }

    internal void RaiseOnColumnSorted(object sender, _DctGridEvents_ColumnSortedEvent e)
    {
      if ((this.columnSorted != null))
      {
        this.columnSorted(sender, e);
      }
    }

    internal void RaiseOnNullEntry(object sender, _DctGridEvents_NullEntryEvent e)
    {
      if ((this.nullEntry != null))
      {
        this.nullEntry(sender, e);
      }
    }

    internal void RaiseOnSetTips(object sender, _DctGridEvents_SetTipsEvent e)
    {
      if ((this.setTips != null))
      {
        this.setTips(sender, e);
      }
    }

    internal void RaiseOnCellOver(object sender, _DctGridEvents_CellOverEvent e)
    {
      if ((this.cellOver != null))
      {
        this.cellOver(sender, e);
      }
    }

    internal void RaiseOnPrePrint(object sender, _DctGridEvents_PrePrintEvent e)
    {
      if ((this.prePrint != null))
      {
        this.prePrint(sender, e);
      }
    }

    internal void RaiseOnVirtAddItem(object sender, _DctGridEvents_VirtAddItemEvent e)
    {
      if ((this.virtAddItem != null))
      {
        this.virtAddItem(sender, e);
      }
    }

    internal void RaiseOnAppended(object sender, _DctGridEvents_AppendedEvent e)
    {
      if ((this.appended != null))
      {
        this.appended(sender, e);
      }
    }

    internal void RaiseOnDeleted(object sender, _DctGridEvents_DeletedEvent e)
    {
      if ((this.deleted != null))
      {
        this.deleted(sender, e);
      }
    }

    /// <summary>
    /// The CellKeyDown, CellKeyUp and CellKeyPress arguments include a writable bCancel field. This
    /// method forwards the same e object, so anything a handler writes there is visible to the
    /// caller afterwards.
    /// </summary>
    internal void RaiseOnCellKeyDown(object sender, _DctGridEvents_CellKeyDownEvent e)
    {
      if ((this.cellKeyDown != null))
      {
        this.cellKeyDown(sender, e);
      }
    }

    internal void RaiseOnCellKeyUp(object sender, _DctGridEvents_CellKeyUpEvent e)
    {
      if ((this.cellKeyUp != null))
      {
        this.cellKeyUp(sender, e);
      }
    }

    internal void RaiseOnCellKeyPress(object sender, _DctGridEvents_CellKeyPressEvent e)
    {
      if ((this.cellKeyPress != null))
      {
        this.cellKeyPress(sender, e);
      }
    }

    /// <summary>
    /// The argument carries an ADODB.Errors reference, so handlers reach that collection through
    /// e.error.
    /// </summary>
    internal void RaiseOnDBError(object sender, _DctGridEvents_DBErrorEvent e)
    {
      if ((this.dbError != null))
      {
        this.dbError(sender, e);
      }
    }

    /// <summary>
    /// nCombo and nIndex both arrive as shorts in this argument, unlike the int nIndex used by the
    /// cell events.
    /// </summary>
    internal void RaiseOnComboItemSelected(object sender, _DctGridEvents_ComboItemSelectedEvent e)
    {
      if ((this.comboItemSelected != null))
      {
        this.comboItemSelected(sender, e);
      }
    }

    internal void RaiseOnBeforeChange(object sender, _DctGridEvents_BeforeChangeEvent e)
    {
      if ((this.beforeChange != null))
      {
        this.beforeChange(sender, e);
      }
    }
  }
}
