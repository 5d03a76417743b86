/*
 * Defines argument classes for the grid's events, plus delegate types pairing an object sender
 * with some of them. Each class is a plain holder: its constructor copies every parameter into a
 * public field of the same name and type, and those fields stay writable afterwards. Indexes such
 * as nIndex, nItem and nPos are mostly int, while columns are short, so the objects keep the
 * widths they are built with. The delegates have the same (sender, e) shape as the RaiseOn methods
 * in AxctGrid.
 */
namespace AxCTGRIDLib
{

  /// <summary>
  /// Holds keyCode and shift as the raw shorts it is given. Nothing here converts them to Windows
  /// Forms Keys values or modifier flags.
  /// </summary>
  public class _DctGridEvents_KeyDownEvent
  {

    public short keyCode;

    public short shift;

    public _DctGridEvents_KeyDownEvent(short keyCode, short shift)
    {
      this.keyCode = keyCode;
      this.shift = shift;
    }
  }

  /// <summary>
  /// Carries a single short keyAscii with no conversion to char.
  /// </summary>
  public class _DctGridEvents_KeyPressEvent
  {

    public short keyAscii;

    public _DctGridEvents_KeyPressEvent(short keyAscii)
    {
      this.keyAscii = keyAscii;
    }
  }

  public class _DctGridEvents_KeyUpEvent
  {

    public short keyCode;

    public short shift;

    public _DctGridEvents_KeyUpEvent(short keyCode, short shift)
    {
      this.keyCode = keyCode;
      this.shift = shift;
    }
  }

  /// <summary>
  /// button and shift are shorts while x and y are ints. The values are stored exactly as passed,
  /// without scaling or translation.
  /// </summary>
  public class _DctGridEvents_MouseDownEvent
  {

    public short button;

    public short shift;

    public int x;

    public int y;

    public _DctGridEvents_MouseDownEvent(short button, short shift, int x, int y)
    {
      this.button = button;
      this.shift = shift;
      this.x = x;
      this.y = y;
    }
  }

  /// <summary>
  /// Same layout as the mouse-down argument. Keeping separate classes lets each event have its own
  /// argument type.
  /// </summary>
  public class _DctGridEvents_MouseMoveEvent
  {

    public short button;

    public short shift;

    public int x;

    public int y;

    public _DctGridEvents_MouseMoveEvent(short button, short shift, int x, int y)
    {
      this.button = button;
      this.shift = shift;
      this.x = x;
      this.y = y;
    }
  }

  public class _DctGridEvents_MouseUpEvent
  {

    public short button;

    public short shift;

    public int x;

    public int y;

    public _DctGridEvents_MouseUpEvent(short button, short shift, int x, int y)
    {
      this.button = button;
      this.shift = shift;
      this.x = x;
      this.y = y;
    }
  }

  /// <summary>
  /// Pairs an int nIndex with a short nColumn, the layout shared by most of the cell-level argument
  /// classes below.
  /// </summary>
  public class _DctGridEvents_AfterCellEditEvent
  {

    public int nIndex;

    public short nColumn;

    public _DctGridEvents_AfterCellEditEvent(int nIndex, short nColumn)
    {
      this.nIndex = nIndex;
      this.nColumn = nColumn;
    }
  }

  public class _DctGridEvents_AfterCellExitEvent
  {

    public int nIndex;

    public short nColumn;

    public _DctGridEvents_AfterCellExitEvent(int nIndex, short nColumn)
    {
      this.nIndex = nIndex;
      this.nColumn = nColumn;
    }
  }

  public class _DctGridEvents_AfterCellWriteEvent
  {

    public int nIndex;

    public short nColumn;

    public _DctGridEvents_AfterCellWriteEvent(int nIndex, short nColumn)
    {
      this.nIndex = nIndex;
      this.nColumn = nColumn;
    }
  }

  public class _DctGridEvents_BeforeCellEditEvent
  {

    public int nIndex;

    public short nColumn;

    public _DctGridEvents_BeforeCellEditEvent(int nIndex, short nColumn)
    {
      this.nIndex = nIndex;
      this.nColumn = nColumn;
    }
  }

  public class _DctGridEvents_CellClickEvent
  {

    public int nIndex;

    public short nColumn;

    public _DctGridEvents_CellClickEvent(int nIndex, short nColumn)
    {
      this.nIndex = nIndex;
      this.nColumn = nColumn;
    }
  }

  public class _DctGridEvents_CellDblClickEvent
  {

    public int nIndex;

    public short nColumn;

    public _DctGridEvents_CellDblClickEvent(int nIndex, short nColumn)
    {
      this.nIndex = nIndex;
      this.nColumn = nColumn;
    }
  }

  public class _DctGridEvents_ChangeEvent
  {

    public int nIndex;

    public _DctGridEvents_ChangeEvent(int nIndex)
    {
      this.nIndex = nIndex;
    }
  }

  /// <summary>
  /// Extends the index and column pair with bStatus, the bool the constructor receives.
  /// </summary>
  public class _DctGridEvents_CheckClickEvent
  {

    public int nIndex;

    public short nColumn;

    public bool bStatus;

    public _DctGridEvents_CheckClickEvent(int nIndex, short nColumn, bool bStatus)
    {
      this.nIndex = nIndex;
      this.nColumn = nColumn;
      this.bStatus = bStatus;
    }
  }

  /// <summary>
  /// nColumn and nWidth are both shorts, so nWidth can hold at most 32767 in this type.
  /// </summary>
  public class _DctGridEvents_ColumnResizeEvent
  {

    public short nColumn;

    public short nWidth;

    public _DctGridEvents_ColumnResizeEvent(short nColumn, short nWidth)
    {
      this.nColumn = nColumn;
      this.nWidth = nWidth;
    }
  }

  /// <summary>
  /// Stores nError as a short alongside an int nIndex. No mapping of error values is defined here.
  /// </summary>
  public class _DctGridEvents_CtrlErrorEvent
  {

    public short nError;

    public int nIndex;

    public _DctGridEvents_CtrlErrorEvent(short nError, int nIndex)
    {
      this.nError = nError;
      this.nIndex = nIndex;
    }
  }

  public class _DctGridEvents_HeaderClickEvent
  {

    public short nColumn;

    public _DctGridEvents_HeaderClickEvent(short nColumn)
    {
      this.nColumn = nColumn;
    }
  }

  public class _DctGridEvents_HeaderDblClickEvent
  {

    public short nColumn;

    public _DctGridEvents_HeaderDblClickEvent(short nColumn)
    {
      this.nColumn = nColumn;
    }
  }

  public class _DctGridEvents_RightClickEvent
  {

    public int nIndex;

    public short nColumn;

    public _DctGridEvents_RightClickEvent(int nIndex, short nColumn)
    {
      this.nIndex = nIndex;
      this.nColumn = nColumn;
    }
  }

  /// <summary>
  /// nReason is a bare short with no enumeration attached in this type.
  /// </summary>
  public class _DctGridEvents_EditCompleteEvent
  {

    public short nReason;

    public _DctGridEvents_EditCompleteEvent(short nReason)
    {
      this.nReason = nReason;
    }
  }

  public class _DctGridEvents_PreSortEvent
  {

    public short nColumn;

    public _DctGridEvents_PreSortEvent(short nColumn)
    {
      this.nColumn = nColumn;
    }
  }

  /// <summary>
  /// Adds bSorted to the column number so a handler receives both in one object.
  /// </summary>
  public class _DctGridEvents_ColumnSortedEvent
  {

    public short nColumn;

    public bool bSorted;

    public _DctGridEvents_ColumnSortedEvent(short nColumn, bool bSorted)
    {
      this.nColumn = nColumn;
      this.bSorted = bSorted;
    }
  }

  public class _DctGridEvents_NullEntryEvent
  {

    public int nIndex;

    public short nColumn;

    public _DctGridEvents_NullEntryEvent(int nIndex, short nColumn)
    {
      this.nIndex = nIndex;
      this.nColumn = nColumn;
    }
  }

  public class _DctGridEvents_SetTipsEvent
  {

    public int nValue;

    public _DctGridEvents_SetTipsEvent(int nValue)
    {
      this.nValue = nValue;
    }
  }

  public class _DctGridEvents_CellOverEvent
  {

    public int nIndex;

    public short nColumn;

    public _DctGridEvents_CellOverEvent(int nIndex, short nColumn)
    {
      this.nIndex = nIndex;
      this.nColumn = nColumn;
    }
  }

  /// <summary>
  /// nPaperSize and nOrientation are stored as the shorts supplied, with no conversion to printing
  /// types.
  /// </summary>
  public class _DctGridEvents_PrePrintEvent
  {

    public short nPaperSize;

    public short nOrientation;

    public _DctGridEvents_PrePrintEvent(short nPaperSize, short nOrientation)
    {
      this.nPaperSize = nPaperSize;
      this.nOrientation = nOrientation;
    }
  }

  /// <summary>
  /// Holds two ints, nIndex and nPos, both copied as given.
  /// </summary>
  public class _DctGridEvents_VirtAddItemEvent
  {

    public int nIndex;

    public int nPos;

    public _DctGridEvents_VirtAddItemEvent(int nIndex, int nPos)
    {
      this.nIndex = nIndex;
      this.nPos = nPos;
    }
  }

  public class _DctGridEvents_AppendedEvent
  {

    public int nIndex;

    public _DctGridEvents_AppendedEvent(int nIndex)
    {
      this.nIndex = nIndex;
    }
  }

  public class _DctGridEvents_DeletedEvent
  {

    public int nIndex;

    public _DctGridEvents_DeletedEvent(int nIndex)
    {
      this.nIndex = nIndex;
    }
  }

  /// <summary>
  /// Uses nItem rather than nIndex for the index field. bCancel is public and writable, so a
  /// handler can change it on this object.
  /// </summary>
  public class _DctGridEvents_CellKeyDownEvent
  {

    public int nItem;

    public short nColumn;

    public short nKeyCode;

    public short nShift;

    public bool bCancel;

    public _DctGridEvents_CellKeyDownEvent(int nItem, short nColumn, short nKeyCode, short nShift, bool bCancel)
    {
      this.nItem = nItem;
      this.nColumn = nColumn;
      this.nKeyCode = nKeyCode;
      this.nShift = nShift;
      this.bCancel = bCancel;
    }
  }

  public class _DctGridEvents_CellKeyUpEvent
  {

    public int nItem;

    public short nColumn;

    public short nKeyCode;

    public short nShift;

    public bool bCancel;

    public _DctGridEvents_CellKeyUpEvent(int nItem, short nColumn, short nKeyCode, short nShift, bool bCancel)
    {
      this.nItem = nItem;
      this.nColumn = nColumn;
      this.nKeyCode = nKeyCode;
      this.nShift = nShift;
      this.bCancel = bCancel;
    }
  }

  /// <summary>
  /// Has the same shape as the key-down and key-up arguments, except that it carries nKeyAscii in
  /// place of nKeyCode and nShift.
  /// </summary>
  public class _DctGridEvents_CellKeyPressEvent
  {

    public int nItem;

    public short nColumn;

    public short nKeyAscii;

    public bool bCancel;

    public _DctGridEvents_CellKeyPressEvent(int nItem, short nColumn, short nKeyAscii, bool bCancel)
    {
      this.nItem = nItem;
      this.nColumn = nColumn;
      this.nKeyAscii = nKeyAscii;
      this.bCancel = bCancel;
    }
  }

  /// <summary>
  /// Stores the ADODB.Errors reference it is given. Assigning the interface reference shares the
  /// same COM object and does not copy the collection.
  /// </summary>
  public class _DctGridEvents_DBErrorEvent
  {

    public ADODB.Errors error;

    public _DctGridEvents_DBErrorEvent(ADODB.Errors error)
    {
      this.error = error;
    }
  }

  /// <summary>
  /// Both fields are shorts here, including nIndex, which is an int in the other argument classes.
  /// </summary>
  public class _DctGridEvents_ComboItemSelectedEvent
  {

    public short nCombo;

    public short nIndex;

    public _DctGridEvents_ComboItemSelectedEvent(short nCombo, short nIndex)
    {
      this.nCombo = nCombo;
      this.nIndex = nIndex;
    }
  }

  /// <summary>
  /// Carries only nIndex, like the change, appended and deleted arguments.
  /// </summary>
  public class _DctGridEvents_BeforeChangeEvent
  {

    public int nIndex;

    public _DctGridEvents_BeforeChangeEvent(int nIndex)
    {
      this.nIndex = nIndex;
    }
  }

  /// <summary>
  /// These fourteen delegates are declared in alphabetical order of event name, and each one takes
  /// an object sender and the matching argument class.
  /// </summary>
  public delegate void _DctGridEvents_AfterCellEditEventHandler(object sender, _DctGridEvents_AfterCellEditEvent e);

  public delegate void _DctGridEvents_AfterCellExitEventHandler(object sender, _DctGridEvents_AfterCellExitEvent e);

  public delegate void _DctGridEvents_AfterCellWriteEventHandler(object sender, _DctGridEvents_AfterCellWriteEvent e);

  public delegate void _DctGridEvents_AppendedEventHandler(object sender, _DctGridEvents_AppendedEvent e);

  public delegate void _DctGridEvents_BeforeCellEditEventHandler(object sender, _DctGridEvents_BeforeCellEditEvent e);

  public delegate void _DctGridEvents_BeforeChangeEventHandler(object sender, _DctGridEvents_BeforeChangeEvent e);

  public delegate void _DctGridEvents_CellClickEventHandler(object sender, _DctGridEvents_CellClickEvent e);

  public delegate void _DctGridEvents_CellDblClickEventHandler(object sender, _DctGridEvents_CellDblClickEvent e);

  public delegate void _DctGridEvents_CellKeyDownEventHandler(object sender, _DctGridEvents_CellKeyDownEvent e);

  public delegate void _DctGridEvents_CellKeyPressEventHandler(object sender, _DctGridEvents_CellKeyPressEvent e);

  public delegate void _DctGridEvents_CellKeyUpEventHandler(object sender, _DctGridEvents_CellKeyUpEvent e);

  public delegate void _DctGridEvents_CellOverEventHandler(object sender, _DctGridEvents_CellOverEvent e);

  public delegate void _DctGridEvents_ChangeEventHandler(object sender, _DctGridEvents_ChangeEvent e);

  /// <summary>
  /// The CheckClick handler receives the argument with nIndex, nColumn and bStatus.
  /// </summary>
  public delegate void _DctGridEvents_CheckClickEventHandler(object sender, _DctGridEvents_CheckClickEvent e);
}
