namespace AxCTGRIDLib
{

  public partial class AxctGrid : System.Windows.Forms.AxHost
  {
    // methods
    public virtual short AddComboItem(short nIndex, string strText)
    {
      // Every method repeats this guard because the control's interface is only set once the
      // ActiveX control has been created and attached. Calling before that, or after the handle is
      // destroyed, throws instead of failing on a null reference.
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddComboItem", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // Index and return values stay as short so they pass unchanged to the COM method's 16-bit
      // parameters; larger index values cannot be expressed here.
      short _ret = this.ocx.AddComboItem(nIndex, strText);
      return _ret;
    }

    /// <summary>
    /// Uses the same combo index space as AddComboItem, so the count refers to the list that index
    /// names.
    /// </summary>
    public virtual short ComboItemCount(short nIndex)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboItemCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      short _ret = this.ocx.ComboItemCount(nIndex);
      return _ret;
    }

    public virtual void CancelSort()
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CancelSort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      this.ocx.CancelSort();
    }

    /// <summary>
    /// Returns the control's own success flag. Handlers on PreSort and ColumnSorted may run while
    /// this call is still in progress, before it returns.
    /// </summary>
    public virtual bool SortGrid()
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SortGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      bool _ret = this.ocx.SortGrid();
      return _ret;
    }

    /// <summary>
    /// nStart and nEnd are passed through as is, so their inclusiveness and their behaviour on a
    /// reversed or out-of-range pair are whatever the control does.
    /// </summary>
    public virtual double ColumnSumRange(short nColumn, int nStart, int nEnd)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnSumRange", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      // The explicit cast keeps the wrapper's double return type fixed even if the interop
      // signature returns a wider or boxed numeric type.
      double _ret = ((double)(this.ocx.ColumnSumRange(nColumn, nStart, nEnd)));
      return _ret;
    }

    public virtual double ColumnMax(short nColumn)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      double _ret = ((double)(this.ocx.ColumnMax(nColumn)));
      return _ret;
    }

    public virtual double ColumnMaxRange(short nColumn, int nStart, int nEnd)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnMaxRange", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      double _ret = ((double)(this.ocx.ColumnMaxRange(nColumn, nStart, nEnd)));
      return _ret;
    }

    public virtual double ColumnMin(short nColumn)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnMin", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      double _ret = ((double)(this.ocx.ColumnMin(nColumn)));
      return _ret;
    }

    public virtual double ColumnMinRange(short nColumn, int nStart, int nEnd)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnMinRange", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      double _ret = ((double)(this.ocx.ColumnMinRange(nColumn, nStart, nEnd)));
      return _ret;
    }

    /// <summary>
    /// On an empty column the result is whatever the control returns; this wrapper adds no zero-row
    /// check before the value reaches the caller.
    /// </summary>
    public virtual double ColumnAvg(short nColumn)
    {
      if (this.ocx == null)
      {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColumnAvg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      double _ret = ((double)(this.ocx.ColumnAvg(nColumn)));
      return _ret;
    }

    // Code added to expose the sink 
    protected override void CreateSink()
    {
      // Create a new instance of our event multicaster object.
      try
      {
        // The multicaster must exist before the cookie is created, because the connection point
        // holds it as the sink that receives every grid notification.
        this.eventMulticaster = new AxctGridEventMulticaster(this);
        // Any failure here is swallowed. The form then still loads, but no grid event reaches the
        // handlers and nothing reports why.
        this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(CTGRIDLib._DctGridEvents));

      }
      catch (System.Exception e)
      {
      }
    }

    // Code added to destroy the sink 
    protected override void DetachSink()
    {
      // Disconnect the sink...
      try
      {
        // The cookie is null if CreateSink failed; the catch also absorbs that case, so detaching
        // never throws during teardown.
        this.cookie.Disconnect();
      }
      catch (System.Exception e)
      {
      }
    }

    // Code added to expose the ocx xInterface
    protected override void AttachInterfaces()
    {
      // If the cast fails, the exception is swallowed and ocx stays null. Each public method then
      // throws InvalidActiveXStateException on use.
      try
      {
        // Every method in this class calls through this typed interface rather than through late
        // binding.
        this.ocx = ((CTGRIDLib._DctGrid)(this.GetOcx()));
      }
      catch (System.Exception e)
      {
      }
    }

    // Code added to expose event RaiseOnClickEvent
    internal void RaiseOnClickEvent(object sender, System.EventArgs e)
    {
      // Checking for null skips the call when no handler is subscribed. Each Raise method below
      // follows the same pattern with its own delegate field.
      if ((this.a != null))
      {
        this.a(sender, e);
      }
    }

    // Code added to expose event RaiseOnDblClick
    internal void RaiseOnDblClick(object sender, System.EventArgs e)
    {
      if ((this.b != null))
      {
        this.b(sender, e);
      }
    }

    // Code added to expose event RaiseOnKeyDownEvent
    internal void RaiseOnKeyDownEvent(object sender, _DctGridEvents_KeyDownEvent e)
    {
      if ((this.c != null))
      {
        this.c(sender, e);
      }
    }

    // Code added to expose event RaiseOnKeyPressEvent
    internal void RaiseOnKeyPressEvent(object sender, _DctGridEvents_KeyPressEvent e)
    {
      if ((this.d != null))
      {
        this.d(sender, e);
      }
    }

    // Code added to expose event RaiseOnKeyUpEvent
    internal void RaiseOnKeyUpEvent(object sender, _DctGridEvents_KeyUpEvent e)
    {
      if ((this.f != null))
      {
        this.f(sender, e);
      }
    }

    // Code added to expose event RaiseOnMouseDownEvent
    internal void RaiseOnMouseDownEvent(object sender, _DctGridEvents_MouseDownEvent e)
    {
      if ((this.g != null))
      {
        this.g(sender, e);
      }
    }

    // Code added to expose event RaiseOnMouseMoveEvent
    internal void RaiseOnMouseMoveEvent(object sender, _DctGridEvents_MouseMoveEvent e)
    {
      if ((this.h != null))
      {
        // Mouse move fires often, so a handler subscribed here runs on every pointer movement over
        // the grid.
        this.h(sender, e);
      }
    }

    // Code added to expose event RaiseOnMouseUpEvent
    internal void RaiseOnMouseUpEvent(object sender, _DctGridEvents_MouseUpEvent e)
    {
      if ((this.i != null))
      {
        this.i(sender, e);
      }
    }

    // Code added to expose event RaiseOnAfterCellEdit
    internal void RaiseOnAfterCellEdit(object sender, _DctGridEvents_AfterCellEditEvent e)
    {
      if ((this.j != null))
      {
        this.j(sender, e);
      }
    }

    // Code added to expose event RaiseOnAfterCellExit
    internal void RaiseOnAfterCellExit(object sender, _DctGridEvents_AfterCellExitEvent e)
    {
      if ((this.k != null))
      {
        this.k(sender, e);
      }
    }

    // Code added to expose event RaiseOnAfterCellWrite
    internal void RaiseOnAfterCellWrite(object sender, _DctGridEvents_AfterCellWriteEvent e)
    {
      if ((this.l != null))
      {
        this.l(sender, e);
      }
    }

    // Code added to expose event RaiseOnBeforeCellEdit
    internal void RaiseOnBeforeCellEdit(object sender, _DctGridEvents_BeforeCellEditEvent e)
    {
      if ((this.m != null))
      {
        this.m(sender, e);
      }
    }

    // Code added to expose event RaiseOnCellClick
    internal void RaiseOnCellClick(object sender, _DctGridEvents_CellClickEvent e)
    {
      if ((this.n != null))
      {
        this.n(sender, e);
      }
    }

    // Code added to expose event RaiseOnCellDblClick
    internal void RaiseOnCellDblClick(object sender, _DctGridEvents_CellDblClickEvent e)
    {
      if ((this.o != null))
      {
        this.o(sender, e);
      }
    }

    // Code added to expose event RaiseOnChange
    internal void RaiseOnChange(object sender, _DctGridEvents_ChangeEvent e)
    {
      if ((this.p != null))
      {
        this.p(sender, e);
      }
    }

    // Code added to expose event RaiseOnCheckClick
    internal void RaiseOnCheckClick(object sender, _DctGridEvents_CheckClickEvent e)
    {
      if ((this.q != null))
      {
        this.q(sender, e);
      }
    }

    // Code added to expose event RaiseOnColumnResize
    internal void RaiseOnColumnResize(object sender, _DctGridEvents_ColumnResizeEvent e)
    {
      if ((this.r != null))
      {
        this.r(sender, e);
      }
    }

    // Code added to expose event RaiseOnCtrlError
    internal void RaiseOnCtrlError(object sender, _DctGridEvents_CtrlErrorEvent e)
    {
      if ((this.s != null))
      {
        // The handler receives the control's raw error number and the affected row, and this
        // wrapper does not translate either one.
        this.s(sender, e);
      }
    }

    // Code added to expose event RaiseOnFirstDraw
    internal void RaiseOnFirstDraw(object sender, System.EventArgs e)
    {
      if ((this.t != null))
      {
        this.t(sender, e);
      }
    }

    // Code added to expose event RaiseOnHeaderClick
    internal void RaiseOnHeaderClick(object sender, _DctGridEvents_HeaderClickEvent e)
    {
      if ((this.u != null))
      {
        this.u(sender, e);
      }
    }

    // Code added to expose event RaiseOnHeaderDblClick
    internal void RaiseOnHeaderDblClick(object sender, _DctGridEvents_HeaderDblClickEvent e)
    {
      if ((this.v != null))
      {
        this.v(sender, e);
      }
    }

    // Code added to expose event RaiseOnRightClick
    internal void RaiseOnRightClick(object sender, _DctGridEvents_RightClickEvent e)
    {
      if ((this.w != null))
      {
        this.w(sender, e);
      }
    }

    // Code added to expose event RaiseOnEditComplete
    internal void RaiseOnEditComplete(object sender, _DctGridEvents_EditCompleteEvent e)
    {
      if ((this.z != null))
      {
        this.z(sender, e);
      }
    }

    // Code added to expose event RaiseOnPreSort
    internal void RaiseOnPreSort(object sender, _DctGridEvents_PreSortEvent e)
    {
      if ((this.aa != null))
      {
        this.aa(sender, e);
      }
    }

    // Code added to expose event RaiseOnColumnSorted
    internal void RaiseOnColumnSorted(object sender, _DctGridEvents_ColumnSortedEvent e)
    {
      if ((this.ab != null))
      {
        this.ab(sender, e);
      }
    }

    // Code added to expose event RaiseOnNullEntry
    internal void RaiseOnNullEntry(object sender, _DctGridEvents_NullEntryEvent e)
    {
      if ((this.ac != null))
      {
        this.ac(sender, e);
      }
    }

    // Code added to expose event RaiseOnSetTips
    internal void RaiseOnSetTips(object sender, _DctGridEvents_SetTipsEvent e)
    {
      if ((this.ad != null))
      {
        this.ad(sender, e);
      }
    }

    // Code added to expose event RaiseOnCellOver
    internal void RaiseOnCellOver(object sender, _DctGridEvents_CellOverEvent e)
    {
      if ((this.ae != null))
      {
        this.ae(sender, e);
      }
    }

    // Code added to expose event RaiseOnPrePrint
    internal void RaiseOnPrePrint(object sender, _DctGridEvents_PrePrintEvent e)
    {
      if ((this.af != null))
      {
        this.af(sender, e);
      }
    }

    // Code added to expose event RaiseOnVirtAddItem
    internal void RaiseOnVirtAddItem(object sender, _DctGridEvents_VirtAddItemEvent e)
    {
      if ((this.ag != null))
      {
        this.ag(sender, e);
      }
    }

    // Code added to expose event RaiseOnAppended
    internal void RaiseOnAppended(object sender, _DctGridEvents_AppendedEvent e)
    {
      if ((this.ah != null))
      {
        this.ah(sender, e);
      }
    }

    // Code added to expose event RaiseOnDeleted
    internal void RaiseOnDeleted(object sender, _DctGridEvents_DeletedEvent e)
    {
      if ((this.ai != null))
      {
        this.ai(sender, e);
      }
    }

    // Code added to expose event RaiseOnCellKeyDown
    internal void RaiseOnCellKeyDown(object sender, _DctGridEvents_CellKeyDownEvent e)
    {
      if ((this.aj != null))
      {
        this.aj(sender, e);
      }
    }

    // Code added to expose event RaiseOnCellKeyUp
    internal void RaiseOnCellKeyUp(object sender, _DctGridEvents_CellKeyUpEvent e)
    {
      if ((this.ak != null))
      {
        this.ak(sender, e);
      }
    }

    // Code added to expose event RaiseOnCellKeyPress
    internal void RaiseOnCellKeyPress(object sender, _DctGridEvents_CellKeyPressEvent e)
    {
      if ((this.al != null))
      {
        this.al(sender, e);
      }
    }

    // Code added to expose event RaiseOnDBError
    internal void RaiseOnDBError(object sender, _DctGridEvents_DBErrorEvent e)
    {
      if ((this.am != null))
      {
        // The ADODB error collection is passed on as the live COM object. Handlers read it during
        // the call.
        this.am(sender, e);
      }
    }

    // Code added to expose event RaiseOnComboItemSelected
    internal void RaiseOnComboItemSelected(object sender, _DctGridEvents_ComboItemSelectedEvent e)
    {
      if ((this.an != null))
      {
        this.an(sender, e);
      }
    }

    // Code added to expose event RaiseOnBeforeChange
    internal void RaiseOnBeforeChange(object sender, _DctGridEvents_BeforeChangeEvent e)
    {
      if ((this.ao != null))
      {
        this.ao(sender, e);
      }
    }
  }
}
