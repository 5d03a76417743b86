/*
 * Exposes the grid ActiveX control's column, item, cell, combo, style, image, editing and printing
 * members as virtual methods of this AxHost subclass. Each method checks the shared ocx field,
 * throws AxHost.InvalidActiveXStateException with its own name and MethodInvoke when ocx is null,
 * and otherwise passes its arguments to the ocx member of the same name and returns that result.
 * Column- and combo-indexed members take Int16, item-indexed ones take Int32, and indexed
 * properties appear as get_/set_ pairs. Only the four color getters, AddImage and ItemFont convert
 * types, and no other state is touched, so the one ordering rule is that ocx must be set first.
 */
namespace AxCTGRIDLib
{
    using System;
    using System.Drawing;
    using System.Drawing.Design;
    using System.Windows.Forms;
    using System.Windows.Forms.Design;
    
    
    public partial class AxctGrid : AxHost
    {
        /// <summary>
        /// Returns the Int16 the control holds for combo nIndex. No range check is made here, so
        /// only the control handles or rejects an out-of-range index.
        /// </summary>
        public virtual Int16 get_ComboSaveItems(Int16 nIndex)
        {
            // The check comes before ocx is used, so a call made while ocx is null fails with the
            // wrapper exception and not with a NullReferenceException from the dereference below.
            if ((this.ocx == null))
            {
                // The string is the method's own name, so the exception message identifies which
                // call was made while the control was unavailable.
                throw new AxHost.InvalidActiveXStateException("get_ComboSaveItems", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboSaveItems(nIndex);
        }
        
        /// <summary>
        /// param0 is the new value for combo nIndex and is passed through unchanged. The method
        /// returns nothing, so a rejected value becomes visible only if the control itself throws.
        /// </summary>
        public virtual void set_ComboSaveItems(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboSaveItems", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboSaveItems(nIndex, param0);
        }
        
        /// <summary>
        /// This is the getter half of a pair with set_ComboColumns. Both take the combo index as
        /// Int16, so indices above 32767 cannot be expressed.
        /// </summary>
        public virtual Int16 get_ComboColumns(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboColumns", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboColumns(nIndex);
        }
        
        /// <summary>
        /// A caller holding an int must cast it to Int16. An unchecked cast of 40000 wraps to
        /// -25536 before it ever reaches the control.
        /// </summary>
        public virtual void set_ComboColumns(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboColumns", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboColumns(nIndex, param0);
        }
        
        /// <summary>
        /// nColumn selects the column, while nStart and nEnd are item indices, which is why the
        /// types mix Int16 and Int32. The double comes straight from the control, and an empty or
        /// reversed range gets no special handling here.
        /// </summary>
        public virtual double ColumnAvgRange(Int16 nColumn, Int32 nStart, Int32 nEnd)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ColumnAvgRange", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ColumnAvgRange(nColumn, nStart, nEnd);
        }
        
        /// <summary>
        /// It takes and returns nothing, so this wrapper gives the caller no sign of whether
        /// anything was stopped.
        /// </summary>
        public virtual void AbortPrint()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AbortPrint", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AbortPrint();
        }
        
        /// <summary>
        /// The control's bool is returned as is. A false result is never turned into an exception
        /// here.
        /// </summary>
        public virtual bool PrintGrid()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("PrintGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintGrid();
        }
        
        /// <summary>
        /// Like Edit below, it takes no arguments, so this wrapper supplies no target. The outcome
        /// is reported only through the returned bool.
        /// </summary>
        public virtual bool Append()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Append", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Append();
        }
        
        public virtual bool Edit()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Edit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Edit();
        }
        
        /// <summary>
        /// nColumn is forwarded as Int16. get_ColumnSortable is not consulted by this wrapper
        /// before the call.
        /// </summary>
        public virtual bool SortNewColumn(Int16 nColumn)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SortNewColumn", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SortNewColumn(nColumn);
        }
        
        /// <summary>
        /// It returns Int32, unlike RemoveStyle, RemoveImage, RemoveCombo, RemoveComboItem,
        /// RemoveColumn and RemoveItem, which all return bool.
        /// </summary>
        public virtual Int32 RemoveSelected()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveSelected", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveSelected();
        }
        
        /// <summary>
        /// The style index is Int16, the same type that AddStyle returns.
        /// </summary>
        public virtual bool RemoveStyle(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveStyle(nIndex);
        }
        
        /// <summary>
        /// Image indices are Int16, the type that AddImage returns and that get_ColumnPicture and
        /// set_ColumnPicture use.
        /// </summary>
        public virtual bool RemoveImage(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveImage(nIndex);
        }
        
        /// <summary>
        /// It returns void, so unlike the other Remove members it gives the caller no result to
        /// check.
        /// </summary>
        public virtual void RemoveAppended()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAppended", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RemoveAppended();
        }
        
        /// <summary>
        /// The combo index is Int16, the same type that AddCombo returns.
        /// </summary>
        public virtual bool RemoveCombo(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveCombo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveCombo(nIndex);
        }
        
        /// <summary>
        /// Both indices are Int16, with the combo first and the item within it second. Swapping
        /// them still compiles, so the argument order must be checked by hand.
        /// </summary>
        public virtual bool RemoveComboItem(Int16 nCombo, Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveComboItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveComboItem(nCombo, nIndex);
        }
        
        /// <summary>
        /// The count is read from the control on every call, and nothing is cached in this wrapper.
        /// </summary>
        public virtual Int16 ComboCount()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ComboCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ComboCount();
        }
        
        /// <summary>
        /// It follows the same pattern as ComboCount but for styles. Because the result is not
        /// cached, call it again after AddStyle, RemoveStyle or ClearStyles.
        /// </summary>
        public virtual Int16 StyleCount()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("StyleCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StyleCount();
        }
        
        /// <summary>
        /// It takes a combo index, unlike ClearCombos, which takes none.
        /// </summary>
        public virtual bool ClearComboItems(Int16 nCombo)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ClearComboItems", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ClearComboItems(nCombo);
        }
        
        /// <summary>
        /// It is forwarded with no arguments, and no method shown here calls it internally. Any
        /// value it returns comes only from the control.
        /// </summary>
        public virtual Int16 ErrorCode()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ErrorCode", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ErrorCode();
        }
        
        /// <summary>
        /// The item index comes first as Int32 and the column second as Int16, the same order
        /// get_CellText and set_CellText use.
        /// </summary>
        public virtual void ResetEdit(Int32 nIndex, Int16 nColumn)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ResetEdit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ResetEdit(nIndex, nColumn);
        }
        
        /// <summary>
        /// The Image is converted only after the ocx check, so no OLE picture is built for a call
        /// that would fail anyway. GetIPictureFromPicture produces the picture, and the cast
        /// matches the control's stdole.StdPicture parameter.
        /// </summary>
        public virtual Int16 AddImage(System.Drawing.Image picPicture)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // If the converted object does not support StdPicture, the cast throws
            // InvalidCastException here, before the control is reached.
            return this.ocx.AddImage(((stdole.StdPicture)(GetIPictureFromPicture(picPicture))));
        }
        
        /// <summary>
        /// It returns Int32, the item-index type, read from the control on each call.
        /// </summary>
        public virtual Int32 TopRow()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("TopRow", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.TopRow();
        }
        
        /// <summary>
        /// The width is an Int16 in whatever unit the control uses; no conversion is done here.
        /// </summary>
        public virtual Int16 get_ColumnWidth(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnWidth(nIndex);
        }
        
        /// <summary>
        /// Widths above 32767 cannot be passed. For example, an unchecked cast of 33000 yields
        /// -32536.
        /// </summary>
        public virtual void set_ColumnWidth(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnWidth(nIndex, param0);
        }
        
        /// <summary>
        /// Alignment is a plain Int16 code, not an enum. Any value in range compiles, and only the
        /// control gives it meaning.
        /// </summary>
        public virtual Int16 get_ColumnPictureAlign(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnPictureAlign", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnPictureAlign(nIndex);
        }
        
        public virtual void set_ColumnPictureAlign(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnPictureAlign", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnPictureAlign(nIndex, param0);
        }
        
        /// <summary>
        /// It uses the same plain Int16 code form as the picture-alignment pair above.
        /// </summary>
        public virtual Int16 get_ColumnTextAlign(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnTextAlign", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnTextAlign(nIndex);
        }
        
        public virtual void set_ColumnTextAlign(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnTextAlign", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnTextAlign(nIndex, param0);
        }
        
        /// <summary>
        /// The caption string comes back exactly as the control returns it, with no null or empty
        /// substitution here.
        /// </summary>
        public virtual string get_ColumnText(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnText(nIndex);
        }
        
        /// <summary>
        /// The string reference is passed as is. How a null is marshaled to the control is left to
        /// interop.
        /// </summary>
        public virtual void set_ColumnText(Int16 nIndex, string param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnText(nIndex, param0);
        }
        
        /// <summary>
        /// It returns an Int16 image index, the type AddImage returns, not an Image object.
        /// </summary>
        public virtual Int16 get_ColumnPicture(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnPicture(nIndex);
        }
        
        /// <summary>
        /// It takes an Int16 image index rather than an Image, so no picture conversion happens
        /// here, unlike in AddImage.
        /// </summary>
        public virtual void set_ColumnPicture(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnPicture(nIndex, param0);
        }
        
        /// <summary>
        /// The data type is an Int16 code passed through without any mapping.
        /// </summary>
        public virtual Int16 get_ColumnDataType(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnDataType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnDataType(nIndex);
        }
        
        public virtual void set_ColumnDataType(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnDataType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnDataType(nIndex, param0);
        }
        
        /// <summary>
        /// It is a bool pair, so values pass straight through with no conversion.
        /// </summary>
        public virtual bool get_ColumnLock(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnLock", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnLock(nIndex);
        }
        
        public virtual void set_ColumnLock(Int16 nIndex, bool param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnLock", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnLock(nIndex, param0);
        }
        
        public virtual bool get_ColumnSortable(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnSortable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnSortable(nIndex);
        }
        
        /// <summary>
        /// This pair and SortNewColumn are independent in this wrapper, and neither calls the
        /// other.
        /// </summary>
        public virtual void set_ColumnSortable(Int16 nIndex, bool param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnSortable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnSortable(nIndex, param0);
        }
        
        /// <summary>
        /// GetColorFromOleColor converts the control's OLE color. For example, an OLE value of 255
        /// (0x000000FF, red in the low byte) comes back with red 255, green 0 and blue 0.
        /// </summary>
        public virtual System.Drawing.Color get_ColumnBackColor(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnBackColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetColorFromOleColor(this.ocx.get_ColumnBackColor(nIndex));
        }
        
        /// <summary>
        /// Unlike the getter, it takes the raw OLE color as uint. A Color must first be converted
        /// and cast; for example, ColorTranslator.ToOle gives 255 for pure red.
        /// </summary>
        public virtual void set_ColumnBackColor(Int16 nIndex, uint param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnBackColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnBackColor(nIndex, param0);
        }
        
        /// <summary>
        /// It uses the same OLE-to-Color conversion as get_ColumnBackColor.
        /// </summary>
        public virtual System.Drawing.Color get_ColumnForeColor(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetColorFromOleColor(this.ocx.get_ColumnForeColor(nIndex));
        }
        
        /// <summary>
        /// It has the same uint parameter as set_ColumnBackColor, with no Color overload.
        /// </summary>
        public virtual void set_ColumnForeColor(Int16 nIndex, uint param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnForeColor(nIndex, param0);
        }
        
        /// <summary>
        /// The format is an Int16 code forwarded without mapping.
        /// </summary>
        public virtual Int16 get_ColumnDisplayFormat(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnDisplayFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnDisplayFormat(nIndex);
        }
        
        public virtual void set_ColumnDisplayFormat(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnDisplayFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnDisplayFormat(nIndex, param0);
        }
        
        /// <summary>
        /// This is a string pair next to the Int16 format pair, and this wrapper does not relate
        /// the two.
        /// </summary>
        public virtual string get_ColumnDisplayString(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnDisplayString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnDisplayString(nIndex);
        }
        
        public virtual void set_ColumnDisplayString(Int16 nIndex, string param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnDisplayString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnDisplayString(nIndex, param0);
        }
        
        /// <summary>
        /// Like the format pair, it is an Int16 per column, forwarded unchanged in both directions.
        /// </summary>
        public virtual Int16 get_ColumnDisplayNumber(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnDisplayNumber", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnDisplayNumber(nIndex);
        }
        
        public virtual void set_ColumnDisplayNumber(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnDisplayNumber", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnDisplayNumber(nIndex, param0);
        }
        
        /// <summary>
        /// This one is item-indexed, so nIndex is Int32, whereas column colors use Int16. The
        /// OLE-to-Color step is the same.
        /// </summary>
        public virtual System.Drawing.Color get_ItemBackColor(Int32 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ItemBackColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetColorFromOleColor(this.ocx.get_ItemBackColor(nIndex));
        }
        
        /// <summary>
        /// The color is again a raw OLE uint, and this method offers no conversion from Color.
        /// </summary>
        public virtual void set_ItemBackColor(Int32 nIndex, uint param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ItemBackColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ItemBackColor(nIndex, param0);
        }
        
        /// <summary>
        /// It uses the same Int32 item index and the same color conversion as get_ItemBackColor.
        /// </summary>
        public virtual System.Drawing.Color get_ItemForeColor(Int32 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ItemForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetColorFromOleColor(this.ocx.get_ItemForeColor(nIndex));
        }
        
        public virtual void set_ItemForeColor(Int32 nIndex, uint param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ItemForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ItemForeColor(nIndex, param0);
        }
        
        /// <summary>
        /// It returns Int16, not bool, so the value is whatever number the control reports and is
        /// not normalized to true or false.
        /// </summary>
        public virtual Int16 get_ItemFontBold(Int32 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ItemFontBold", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ItemFontBold(nIndex);
        }
        
        /// <summary>
        /// Any Int16 is passed through, and nothing here maps it to 0 or 1.
        /// </summary>
        public virtual void set_ItemFontBold(Int32 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ItemFontBold", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ItemFontBold(nIndex, param0);
        }
        
        /// <summary>
        /// The argument order is row first: the Int32 item index, then the Int16 column.
        /// </summary>
        public virtual string get_CellText(Int32 nIndex, Int16 nColumn)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_CellText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellText(nIndex, nColumn);
        }
        
        /// <summary>
        /// The new text is the third argument, after both indices.
        /// </summary>
        public virtual void set_CellText(Int32 nIndex, Int16 nColumn, string param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_CellText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_CellText(nIndex, nColumn, param0);
        }
        
        /// <summary>
        /// This pair is separate from get_ColumnDisplayNumber and set_ColumnDisplayNumber. They
        /// reach different control members, and nothing here keeps them in step.
        /// </summary>
        public virtual Int16 get_ColumnDisplayNumber2(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnDisplayNumber2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnDisplayNumber2(nIndex);
        }
        
        public virtual void set_ColumnDisplayNumber2(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnDisplayNumber2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnDisplayNumber2(nIndex, param0);
        }
        
        /// <summary>
        /// It is an Int16 per column, forwarded without any check against get_ColumnWidth.
        /// </summary>
        public virtual Int16 get_ColumnNumWidth(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnNumWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnNumWidth(nIndex);
        }
        
        public virtual void set_ColumnNumWidth(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnNumWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnNumWidth(nIndex, param0);
        }
        
        /// <summary>
        /// The Int16 decimal count is not checked here, so negative values are passed on to the
        /// control.
        /// </summary>
        public virtual Int16 get_ColumnNumDecimals(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnNumDecimals", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnNumDecimals(nIndex);
        }
        
        public virtual void set_ColumnNumDecimals(Int16 nIndex, Int16 param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnNumDecimals", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnNumDecimals(nIndex, param0);
        }
        
        /// <summary>
        /// A bool per column, passed through directly.
        /// </summary>
        public virtual bool get_ColumnColorNegatives(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnColorNegatives", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnColorNegatives(nIndex);
        }
        
        public virtual void set_ColumnColorNegatives(Int16 nIndex, bool param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnColorNegatives", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnColorNegatives(nIndex, param0);
        }
        
        /// <summary>
        /// The item text is keyed by the Int32 item index alone, with no column, unlike
        /// get_CellText.
        /// </summary>
        public virtual string get_ItemText(Int32 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ItemText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ItemText(nIndex);
        }
        
        public virtual void set_ItemText(Int32 nIndex, string param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ItemText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ItemText(nIndex, param0);
        }
        
        /// <summary>
        /// The width is Int16 like get_ColumnWidth, and the Int16 result is whatever the control
        /// returns.
        /// </summary>
        public virtual Int16 AddColumn(string strCaption, Int16 nWidth)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddColumn", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddColumn(strCaption, nWidth);
        }
        
        /// <summary>
        /// The whole clear is a single forwarded call that returns the control's bool.
        /// </summary>
        public virtual bool ClearColumns()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ClearColumns", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ClearColumns();
        }
        
        /// <summary>
        /// The count is Int16, so a loop with an int counter must cast back to Int16 for each
        /// column-indexed call.
        /// </summary>
        public virtual Int16 ColumnCount()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ColumnCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ColumnCount();
        }
        
        /// <summary>
        /// The arguments are caption, width, then position. Both numbers are Int16, so swapping
        /// width and index compiles silently.
        /// </summary>
        public virtual Int16 InsertColumn(string strCaption, Int16 nWidth, Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("InsertColumn", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.InsertColumn(strCaption, nWidth, nIndex);
        }
        
        /// <summary>
        /// The column index is Int16, the type returned by AddColumn and InsertColumn.
        /// </summary>
        public virtual bool RemoveColumn(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveColumn", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveColumn(nIndex);
        }
        
        /// <summary>
        /// It takes only the text and returns Int32. InsertItem is the variant that also takes a
        /// position.
        /// </summary>
        public virtual Int32 AddItem(string strText)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddItem(strText);
        }
        
        /// <summary>
        /// The count is read fresh on each call and is not cached after AddItem, InsertItem,
        /// RemoveItem or ClearItems.
        /// </summary>
        public virtual Int32 ItemCount()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ItemCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ItemCount();
        }
        
        public virtual bool ClearItems()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ClearItems", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ClearItems();
        }
        
        /// <summary>
        /// The caption comes first and the Int32 position second. Unlike AddColumn and
        /// InsertColumn, there is no width argument.
        /// </summary>
        public virtual Int32 InsertItem(string strCaption, Int32 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("InsertItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.InsertItem(strCaption, nIndex);
        }
        
        /// <summary>
        /// The item index is Int32, and the control's bool is returned without raising on false.
        /// </summary>
        public virtual bool RemoveItem(Int32 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveItem(nIndex);
        }
        
        /// <summary>
        /// It has no arguments or result, unlike ResetEdit, which names an item and a column.
        /// </summary>
        public virtual void CancelEdit()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CancelEdit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CancelEdit();
        }
        
        /// <summary>
        /// It takes only a column index, unlike ColumnAvgRange, which also takes an item range.
        /// </summary>
        public virtual double ColumnSum(Int16 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ColumnSum", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ColumnSum(nIndex);
        }
        
        /// <summary>
        /// It takes only the item index and pairs with ItemFont, which sets a font for the same
        /// index.
        /// </summary>
        public virtual void ClearFont(Int32 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ClearFont", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ClearFont(nIndex);
        }
        
        /// <summary>
        /// The Font comes first and the item index second, the reverse of the index-first order of
        /// the other item members. The Font is converted with GetIFontFromFont only after the ocx
        /// check.
        /// </summary>
        public virtual void ItemFont(System.Drawing.Font fntFont, Int32 nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ItemFont", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // If the converted object does not support stdole.StdFont, the cast throws
            // InvalidCastException here, before the control is called.
            this.ocx.ItemFont(((stdole.StdFont)(GetIFontFromFont(fntFont))), nIndex);
        }
        
        /// <summary>
        /// The flag is forwarded unchanged, and only the control gives it meaning.
        /// </summary>
        public virtual void ReDraw(bool bType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ReDraw", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ReDraw(bType);
        }
        
        /// <summary>
        /// It has no arguments and returns the control's bool, unlike ResetEdit, which takes an
        /// item and a column.
        /// </summary>
        public virtual bool EditCell()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EditCell", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EditCell();
        }
        
        /// <summary>
        /// It returns the Int16 type that RemoveStyle takes as its index.
        /// </summary>
        public virtual Int16 AddStyle()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddStyle();
        }
        
        /// <summary>
        /// It takes no index, unlike RemoveStyle, and returns the control's bool.
        /// </summary>
        public virtual bool ClearStyles()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ClearStyles", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ClearStyles();
        }
        
        /// <summary>
        /// bShrink is forwarded with the column. The Int16 result is not written back through
        /// set_ColumnWidth here.
        /// </summary>
        public virtual Int16 ColumnAutoSize(Int16 nColumn, bool bShrink)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ColumnAutoSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ColumnAutoSize(nColumn, bShrink);
        }
        
        /// <summary>
        /// It returns Int16, the type used by RemoveCombo, ClearComboItems and the combo-indexed
        /// properties.
        /// </summary>
        public virtual Int16 AddCombo()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddCombo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddCombo();
        }
        
        /// <summary>
        /// It takes no index, unlike ClearComboItems, and both return the control's bool unchanged.
        /// </summary>
        public virtual bool ClearCombos()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ClearCombos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ClearCombos();
        }
    }
}
