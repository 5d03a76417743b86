/*
 * Declares the dispatch-only event interface that a COM grid control calls into. It holds stock
 * input events under negative DispIds and grid-specific events numbered 1 to 30. A managed sink
 * implements this interface so that calls coming out of the control reach .NET handlers. The
 * control locates each method by its DispId, so those numbers, not the method names or their
 * order, decide which member runs. Parameters marked ref carry whatever the handler writes back to
 * the control once the call returns.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using ADODB;

namespace CTGRIDLib
{
	/// <summary>
	/// The Guid is the interface identity COM asks a sink for, so it must equal the event interface
	/// ID in the control's type library or the control will not find this interface on the sink.
	/// </summary>
	[ComImport]
	[Guid("A674FCC3-C18C-4F4B-8A83-257A870FFA6F")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _DctGridEvents
	{
		/// <summary>
		/// DispIds -600 through -607 are the standard OLE stock event numbers for click, double
		/// click, key down, key press, key up, mouse down, mouse move and mouse up.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-600)]
		void Click();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-601)]
		void DblClick();

		/// <summary>
		/// KeyCode is by reference, so a handler can replace it and the control reads the new value
		/// after the call; Shift is passed by value only.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-602)]
		void KeyDown(ref short KeyCode, short Shift);

		/// <summary>
		/// KeyAscii is by reference as well, so a handler can change the character the control
		/// receives back.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-603)]
		void KeyPress(ref short KeyAscii);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-604)]
		void KeyUp(ref short KeyCode, short Shift);

		/// <summary>
		/// The aliases mark x and y as OLE pixel coordinates; Button and Shift arrive as 16-bit
		/// values.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-605)]
		void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-606)]
		void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-607)]
		void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

		/// <summary>
		/// From here the DispIds are the control's own numbers; cell events pass the row index as a
		/// 32-bit int and the column as a 16-bit short.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1)]
		void AfterCellEdit(int nIndex, short nColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		void AfterCellExit(int nIndex, short nColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		void AfterCellWrite(int nIndex, short nColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(4)]
		void BeforeCellEdit(int nIndex, short nColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(5)]
		void CellClick(int nIndex, short nColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(6)]
		void CellDblClick(int nIndex, short nColumn);

		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Change(int nIndex);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(8)]
		void CheckClick(int nIndex, short nColumn, bool bStatus);

		/// <summary>
		/// Column and width are both short, so a width above 32767 cannot be carried by this event.
		/// </summary>
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ColumnResize(short nColumn, short nWidth);

		/// <summary>
		/// Argument order here is error code first, then index, which is the reverse of the
		/// index-first cell events.
		/// </summary>
		[DispId(10)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CtrlError(short nError, int nIndex);

		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void FirstDraw();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(12)]
		void HeaderClick(short nColumn);

		[DispId(13)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void HeaderDblClick(short nColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(14)]
		void RightClick(int nIndex, short nColumn);

		[DispId(15)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void EditComplete(short nReason);

		[DispId(16)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void PreSort(short nColumn);

		[DispId(17)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ColumnSorted(short nColumn, bool bSorted);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(18)]
		void NullEntry(int nIndex, short nColumn);

		[DispId(19)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetTips(int nValue);

		[DispId(20)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CellOver(int nIndex, short nColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(21)]
		void PrePrint(short nPaperSize, short nOrientation);

		/// <summary>
		/// Both arguments are 32-bit ints, unlike the cell events that pair an int with a short
		/// column.
		/// </summary>
		[DispId(22)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void VirtAddItem(int nIndex, int nPos);

		[DispId(23)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Appended(int nIndex);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(24)]
		void Deleted(int nIndex);

		/// <summary>
		/// Key code and bCancel are both by reference, so a handler can swap the key or set bCancel
		/// and have either value returned; CellKeyUp has the same shape, and CellKeyPress drops the
		/// shift argument.
		/// </summary>
		[DispId(25)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CellKeyDown(int nItem, short nColumn, ref short nKeyCode, short nShift, ref bool bCancel);

		[DispId(26)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CellKeyUp(int nItem, short nColumn, ref short nKeyCode, short nShift, ref bool bCancel);

		[DispId(27)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CellKeyPress(int nItem, short nColumn, ref short nKeyAscii, ref bool bCancel);

		/// <summary>
		/// The argument arrives as an ADO Errors collection marshaled as a COM interface.
		/// </summary>
		[DispId(28)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DBError([MarshalAs(UnmanagedType.Interface)] Errors Error);

		/// <summary>
		/// Both arguments are shorts, so combo and item numbers must fit in 16 bits.
		/// </summary>
		[DispId(29)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ComboItemSelected(short nCombo, short nIndex);

		[DispId(30)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeChange(int nIndex);
	}
}
