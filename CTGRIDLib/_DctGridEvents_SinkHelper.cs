/*
 * Implements the grid event interface as a forwarding sink. Each method calls its matching
 * delegate field when one is set and otherwise returns without doing anything. The constructor
 * starts every delegate as null and the cookie as zero, so any event arriving before a handler is
 * stored is dropped. Arguments pass through unchanged. For ref parameters the delegate receives
 * the same reference, so anything it writes goes back to the control. ClassInterfaceType.None
 * gives COM no class interface, leaving only the implemented event interface for the control to
 * call.
 */
using System.Runtime.InteropServices;
using ADODB;

namespace CTGRIDLib
{
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed partial class _DctGridEvents_SinkHelper : _DctGridEvents
	{
		/// <summary>
		/// Internal, so only this assembly can create sinks; the explicit nulls and zero equal the
		/// field defaults the runtime would already give.
		/// </summary>
		internal _DctGridEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_ClickDelegate = null;
			m_DblClickDelegate = null;
			m_KeyDownDelegate = null;
			m_KeyPressDelegate = null;
			m_KeyUpDelegate = null;
			m_MouseDownDelegate = null;
			m_MouseMoveDelegate = null;
			m_MouseUpDelegate = null;
			m_AfterCellEditDelegate = null;
			m_AfterCellExitDelegate = null;
			m_AfterCellWriteDelegate = null;
			m_BeforeCellEditDelegate = null;
			m_CellClickDelegate = null;
			m_CellDblClickDelegate = null;
			m_ChangeDelegate = null;
			m_CheckClickDelegate = null;
			m_ColumnResizeDelegate = null;
			m_CtrlErrorDelegate = null;
			m_FirstDrawDelegate = null;
			m_HeaderClickDelegate = null;
			m_HeaderDblClickDelegate = null;
			m_RightClickDelegate = null;
			m_EditCompleteDelegate = null;
			m_PreSortDelegate = null;
			m_ColumnSortedDelegate = null;
			m_NullEntryDelegate = null;
			m_SetTipsDelegate = null;
			m_CellOverDelegate = null;
			m_PrePrintDelegate = null;
			m_VirtAddItemDelegate = null;
			m_AppendedDelegate = null;
			m_DeletedDelegate = null;
			m_CellKeyDownDelegate = null;
			m_CellKeyUpDelegate = null;
			m_CellKeyPressDelegate = null;
			m_DBErrorDelegate = null;
			m_ComboItemSelectedDelegate = null;
			m_BeforeChangeDelegate = null;
		}

		/// <summary>
		/// With no delegate stored, the click is dropped and the method returns normally, so the
		/// control sees no failure.
		/// </summary>
		public void Click()
		{
			if (m_ClickDelegate != null)
			{
				m_ClickDelegate();
			}
		}

		public void DblClick()
		{
			if (m_DblClickDelegate != null)
			{
				m_DblClickDelegate();
			}
		}

		/// <summary>
		/// keyCode is handed on by reference, so if the delegate sets it to 0, then 0 is what the
		/// control reads back after this returns.
		/// </summary>
		public void KeyDown(ref short keyCode, short shift)
		{
			if (m_KeyDownDelegate != null)
			{
				m_KeyDownDelegate(ref keyCode, shift);
			}
		}

		/// <summary>
		/// Same by-reference pass-through as KeyDown: a changed keyAscii reaches the control.
		/// </summary>
		public void KeyPress(ref short keyAscii)
		{
			if (m_KeyPressDelegate != null)
			{
				m_KeyPressDelegate(ref keyAscii);
			}
		}

		public void KeyUp(ref short keyCode, short shift)
		{
			if (m_KeyUpDelegate != null)
			{
				m_KeyUpDelegate(ref keyCode, shift);
			}
		}

		/// <summary>
		/// x and y arrive in pixels and are passed on without conversion; MouseMove and MouseUp
		/// follow the same pattern.
		/// </summary>
		public void MouseDown(short button, short shift, int x, int y)
		{
			if (m_MouseDownDelegate != null)
			{
				m_MouseDownDelegate(button, shift, x, y);
			}
		}

		public void MouseMove(short button, short shift, int x, int y)
		{
			if (m_MouseMoveDelegate != null)
			{
				m_MouseMoveDelegate(button, shift, x, y);
			}
		}

		public void MouseUp(short button, short shift, int x, int y)
		{
			if (m_MouseUpDelegate != null)
			{
				m_MouseUpDelegate(button, shift, x, y);
			}
		}

		/// <summary>
		/// Parameter names differ from the interface's nIndex and nColumn; C# binds this method to
		/// the interface by signature, so only the types and their order must match.
		/// </summary>
		public void AfterCellEdit(int index, short column)
		{
			if (m_AfterCellEditDelegate != null)
			{
				m_AfterCellEditDelegate(index, column);
			}
		}

		public void AfterCellExit(int index, short column)
		{
			if (m_AfterCellExitDelegate != null)
			{
				m_AfterCellExitDelegate(index, column);
			}
		}

		public void AfterCellWrite(int index, short column)
		{
			if (m_AfterCellWriteDelegate != null)
			{
				m_AfterCellWriteDelegate(index, column);
			}
		}

		public void BeforeCellEdit(int index, short column)
		{
			if (m_BeforeCellEditDelegate != null)
			{
				m_BeforeCellEditDelegate(index, column);
			}
		}

		public void CellClick(int index, short column)
		{
			if (m_CellClickDelegate != null)
			{
				m_CellClickDelegate(index, column);
			}
		}

		public void CellDblClick(int index, short column)
		{
			if (m_CellDblClickDelegate != null)
			{
				m_CellDblClickDelegate(index, column);
			}
		}

		public void Change(int index)
		{
			if (m_ChangeDelegate != null)
			{
				m_ChangeDelegate(index);
			}
		}

		/// <summary>
		/// status is passed by value, so the delegate cannot change the checked state reported back
		/// to the control.
		/// </summary>
		public void CheckClick(int index, short column, bool status)
		{
			if (m_CheckClickDelegate != null)
			{
				m_CheckClickDelegate(index, column, status);
			}
		}

		public void ColumnResize(short column, short width)
		{
			if (m_ColumnResizeDelegate != null)
			{
				m_ColumnResizeDelegate(column, width);
			}
		}

		/// <summary>
		/// Keeps the interface's error-then-index order when calling the delegate.
		/// </summary>
		public void CtrlError(short error, int index)
		{
			if (m_CtrlErrorDelegate != null)
			{
				m_CtrlErrorDelegate(error, index);
			}
		}

		public void FirstDraw()
		{
			if (m_FirstDrawDelegate != null)
			{
				m_FirstDrawDelegate();
			}
		}

		public void HeaderClick(short column)
		{
			if (m_HeaderClickDelegate != null)
			{
				m_HeaderClickDelegate(column);
			}
		}

		public void HeaderDblClick(short column)
		{
			if (m_HeaderDblClickDelegate != null)
			{
				m_HeaderDblClickDelegate(column);
			}
		}

		public void RightClick(int index, short column)
		{
			if (m_RightClickDelegate != null)
			{
				m_RightClickDelegate(index, column);
			}
		}

		public void EditComplete(short reason)
		{
			if (m_EditCompleteDelegate != null)
			{
				m_EditCompleteDelegate(reason);
			}
		}

		public void PreSort(short column)
		{
			if (m_PreSortDelegate != null)
			{
				m_PreSortDelegate(column);
			}
		}

		public void ColumnSorted(short column, bool sorted)
		{
			if (m_ColumnSortedDelegate != null)
			{
				m_ColumnSortedDelegate(column, sorted);
			}
		}

		public void NullEntry(int index, short column)
		{
			if (m_NullEntryDelegate != null)
			{
				m_NullEntryDelegate(index, column);
			}
		}

		/// <summary>
		/// The single int is forwarded unchanged; nothing here interprets the value.
		/// </summary>
		public void SetTips(int value)
		{
			if (m_SetTipsDelegate != null)
			{
				m_SetTipsDelegate(value);
			}
		}

		public void CellOver(int index, short column)
		{
			if (m_CellOverDelegate != null)
			{
				m_CellOverDelegate(index, column);
			}
		}

		public void PrePrint(short paperSize, short orientation)
		{
			if (m_PrePrintDelegate != null)
			{
				m_PrePrintDelegate(paperSize, orientation);
			}
		}

		/// <summary>
		/// Both ints are forwarded in the order received: index first, then position.
		/// </summary>
		public void VirtAddItem(int index, int position)
		{
			if (m_VirtAddItemDelegate != null)
			{
				m_VirtAddItemDelegate(index, position);
			}
		}

		public void Appended(int index)
		{
			if (m_AppendedDelegate != null)
			{
				m_AppendedDelegate(index);
			}
		}

		public void Deleted(int index)
		{
			if (m_DeletedDelegate != null)
			{
				m_DeletedDelegate(index);
			}
		}

		/// <summary>
		/// keyCode and cancel both go through by reference; a delegate that sets cancel to true
		/// returns true to the control. CellKeyUp behaves the same.
		/// </summary>
		public void CellKeyDown(int item, short column, ref short keyCode, short shift, ref bool cancel)
		{
			if (m_CellKeyDownDelegate != null)
			{
				m_CellKeyDownDelegate(item, column, ref keyCode, shift, ref cancel);
			}
		}

		public void CellKeyUp(int item, short column, ref short keyCode, short shift, ref bool cancel)
		{
			if (m_CellKeyUpDelegate != null)
			{
				m_CellKeyUpDelegate(item, column, ref keyCode, shift, ref cancel);
			}
		}

		/// <summary>
		/// Like CellKeyDown, but without a shift argument.
		/// </summary>
		public void CellKeyPress(int item, short column, ref short keyAscii, ref bool cancel)
		{
			if (m_CellKeyPressDelegate != null)
			{
				m_CellKeyPressDelegate(item, column, ref keyAscii, ref cancel);
			}
		}

		/// <summary>
		/// The Errors collection is passed on as received; the sink neither reads it nor releases
		/// it.
		/// </summary>
		public void DBError(Errors errors)
		{
			if (m_DBErrorDelegate != null)
			{
				m_DBErrorDelegate(errors);
			}
		}

		public void ComboItemSelected(short combo, short index)
		{
			if (m_ComboItemSelectedDelegate != null)
			{
				m_ComboItemSelectedDelegate(combo, index);
			}
		}

		/// <summary>
		/// Highest DispId in the interface, 30, forwarded in the same null-checked way.
		/// </summary>
		public void BeforeChange(int index)
		{
			if (m_BeforeChangeDelegate != null)
			{
				m_BeforeChangeDelegate(index);
			}
		}
	}
}
