#pragma warning disable 1591

namespace AxCTGRIDLib {
    
    
    public partial class AxctGrid : System.Windows.Forms.AxHost {

        /// <summary>
        /// Reads the check type of one column as a short. Because nColumn is a short, a caller
        /// holding an int column number must cast it, and an unchecked cast of 40000 wraps to
        /// -25536. That wrapped value is forwarded unchanged, since no range check happens on this
        /// side.
        /// </summary>
        public virtual short get_ColumnCheckType(short nColumn) {
            // ocx is tested on every call rather than once. A call made while ocx is null then
            // raises the AxHost exception below instead of a NullReferenceException from the
            // dereference on the return line.
            if ((this.ocx == null)) {
                // The string is this method's own name and the kind is MethodInvoke, so the
                // exception says which accessor was called. Every accessor in the class passes its
                // own name the same way, so a copied method must have this string updated too.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColumnCheckType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The column number goes to the control as is. What a negative or out-of-range column
            // gives back is decided by the control, not by this wrapper.
            return this.ocx.get_ColumnCheckType(nColumn);
        }
        
        /// <summary>
        /// param0 is the new value. It is written straight to the control with no validation, so
        /// any short, negative ones included, reaches it.
        /// </summary>
        public virtual void set_ColumnCheckType(short nColumn, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColumnCheckType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The write is a single call; nothing is cached, so the next get_ColumnCheckType asks
            // the control again rather than returning param0 from memory.
            this.ocx.set_ColumnCheckType(nColumn, param0);
        }
        
        /// <summary>
        /// Cells are addressed by an int nIndex and a short nColumn, so nIndex can go past 32767
        /// while nColumn cannot. The DateTime comes back as the interop layer produced it from the
        /// control's value.
        /// </summary>
        public virtual System.DateTime get_CellDate(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellDate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellDate(nIndex, nColumn);
        }
        
        /// <summary>
        /// The DateTime is handed over whole. Its Kind and any time-of-day part are not stripped
        /// here, so whatever the control keeps of it decides what get_CellDate later returns.
        /// </summary>
        public virtual void set_CellDate(int nIndex, short nColumn, System.DateTime param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_CellDate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_CellDate(nIndex, nColumn, param0);
        }
        
        /// <summary>
        /// Unlike get_CellDate, a cell's time travels as an int rather than a DateTime. Any unit or
        /// encoding of that number belongs to the control; no conversion happens here.
        /// </summary>
        public virtual int get_CellTime(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellTime(nIndex, nColumn);
        }
        
        /// <summary>
        /// Writes the int unchanged. Setting both the date and the time of one cell takes two
        /// separate calls into the control, each with its own null check, so an exception in the
        /// second leaves the first already applied.
        /// </summary>
        public virtual void set_CellTime(int nIndex, short nColumn, int param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_CellTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_CellTime(nIndex, nColumn, param0);
        }
        
        /// <summary>
        /// Combo settings take a short nIndex, while the item accessors further down take an int
        /// nIndex. The two index spaces therefore have different ranges: at most 32767 here against
        /// about 2.1 billion for items.
        /// </summary>
        public virtual bool get_ComboSort(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ComboSort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboSort(nIndex);
        }
        
        /// <summary>
        /// The managed bool is handed over as is; the interop layer turns it into the control's own
        /// boolean form.
        /// </summary>
        public virtual void set_ComboSort(short nIndex, bool param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ComboSort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboSort(nIndex, param0);
        }
        
        /// <summary>
        /// Same shape as get_ComboSort: a short index in and the control's flag out. Nothing is
        /// cached, so two reads can differ if the control changes the flag between them.
        /// </summary>
        public virtual bool get_ComboAutoSwap(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ComboAutoSwap", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboAutoSwap(nIndex);
        }
        
        public virtual void set_ComboAutoSwap(short nIndex, bool param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ComboAutoSwap", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboAutoSwap(nIndex, param0);
        }
        
        /// <summary>
        /// Item accessors take an int nIndex, the same type as the first index of the cell
        /// accessors, so an index read for one can be passed to the other without a cast.
        /// </summary>
        public virtual bool get_ItemAppended(int nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ItemAppended", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ItemAppended(nIndex);
        }
        
        /// <summary>
        /// Writes the flag for one item; setting it on many items takes one call per item.
        /// </summary>
        public virtual void set_ItemAppended(int nIndex, bool param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ItemAppended", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ItemAppended(nIndex, param0);
        }
        
        /// <summary>
        /// List images are indexed by a short, unlike the int item indexes, so an item index above
        /// 32767 cannot be used here without a narrowing cast.
        /// </summary>
        public virtual System.Drawing.Image get_ListImage(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ListImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The control hands back an OLE picture (StdPicture), converted here into a managed
            // Image. The returned Image is a separate managed object from the picture the control
            // holds.
            return System.Windows.Forms.AxHost.GetPictureFromIPicture(this.ocx.get_ListImage(nIndex));
        }
        
        public virtual void set_ListImage(short nIndex, System.Drawing.Image param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ListImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // GetIPictureFromPicture turns the managed Image into an OLE picture, and the result
            // is cast to stdole.StdPicture because that is the type the control's setter takes. If
            // the object were not a StdPicture, the cast would throw InvalidCastException before
            // the control is reached.
            this.ocx.set_ListImage(nIndex, ((stdole.StdPicture)(System.Windows.Forms.AxHost.GetIPictureFromPicture(param0))));
        }
        
        /// <summary>
        /// The mask string is returned exactly as the control holds it; no parsing or checking of
        /// its format happens here.
        /// </summary>
        public virtual string get_ComboDataMask(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ComboDataMask", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboDataMask(nIndex);
        }
        
        /// <summary>
        /// An empty string and a null string are both forwarded unchanged, so how each is treated
        /// is left entirely to the control.
        /// </summary>
        public virtual void set_ComboDataMask(short nIndex, string param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ComboDataMask", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboDataMask(nIndex, param0);
        }
        
        /// <summary>
        /// The date, time, numeric and currency types of a column are all plain shorts. Their
        /// meaning is defined by the control, and this class keeps no mapping of them to names.
        /// </summary>
        public virtual short get_ColumnDateType(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColumnDateType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnDateType(nIndex);
        }
        
        /// <summary>
        /// The column index is not checked against the number of columns before the write; the
        /// control alone decides what an unknown column does.
        /// </summary>
        public virtual void set_ColumnDateType(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColumnDateType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnDateType(nIndex, param0);
        }
        
        /// <summary>
        /// Read the same way as the date type: one short in, one short out, with no translation.
        /// </summary>
        public virtual short get_ColumnTimeType(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColumnTimeType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnTimeType(nIndex);
        }
        
        public virtual void set_ColumnTimeType(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColumnTimeType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnTimeType(nIndex, param0);
        }
        
        /// <summary>
        /// Numeric type of one column, returned as the control reports it; no formatting rule is
        /// derived from it here.
        /// </summary>
        public virtual short get_ColumnNumericType(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColumnNumericType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnNumericType(nIndex);
        }
        
        public virtual void set_ColumnNumericType(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColumnNumericType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnNumericType(nIndex, param0);
        }
        
        /// <summary>
        /// Currency type of one column as a short, read straight from the control.
        /// </summary>
        public virtual short get_ColumnCurrencyType(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColumnCurrencyType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnCurrencyType(nIndex);
        }
        
        /// <summary>
        /// Style accessors all take a short nIndex. The alignment is a short whose values are
        /// defined by the control, and no enum is applied to it here.
        /// </summary>
        public virtual short get_StyleAlignment(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_StyleAlignment(nIndex);
        }
        
        public virtual void set_StyleAlignment(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleAlignment(nIndex, param0);
        }
        
        /// <summary>
        /// The style's read-only setting is a short here, while get_CellReadOnly returns a bool.
        /// Code comparing the two must convert one of them first.
        /// </summary>
        public virtual short get_StyleReadOnly(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleReadOnly", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_StyleReadOnly(nIndex);
        }
        
        public virtual void set_StyleReadOnly(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleReadOnly", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleReadOnly(nIndex, param0);
        }
        
        /// <summary>
        /// GetColorFromOleColor decodes the OLE color in 0x00BBGGRR byte order. For example, a raw
        /// value of 0x000000FF becomes a Color with red 255, green 0 and blue 0, and 0x00FF0000
        /// becomes pure blue.
        /// </summary>
        public virtual System.Drawing.Color get_StyleBackColor(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_StyleBackColor(nIndex));
        }
        
        /// <summary>
        /// The setter takes the raw uint OLE value, not a Color, so callers must encode it
        /// themselves in 0x00BBGGRR order. If the control stores 0x0000FF00 as given,
        /// get_StyleBackColor then returns green 255 with red and blue 0.
        /// </summary>
        public virtual void set_StyleBackColor(short nIndex, uint param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleBackColor(nIndex, param0);
        }
        
        /// <summary>
        /// Each of the four line accessors carries one border edge of a style as a short. They are
        /// independent calls, so changing all four edges takes four calls into the control.
        /// </summary>
        public virtual short get_StyleLineTop(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleLineTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_StyleLineTop(nIndex);
        }
        
        public virtual void set_StyleLineTop(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleLineTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleLineTop(nIndex, param0);
        }
        
        public virtual short get_StyleLineBottom(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleLineBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_StyleLineBottom(nIndex);
        }
        
        public virtual void set_StyleLineBottom(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleLineBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleLineBottom(nIndex, param0);
        }
        
        public virtual short get_StyleLineLeft(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleLineLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_StyleLineLeft(nIndex);
        }
        
        public virtual void set_StyleLineLeft(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleLineLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleLineLeft(nIndex, param0);
        }
        
        public virtual short get_StyleLineRight(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleLineRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_StyleLineRight(nIndex);
        }
        
        public virtual void set_StyleLineRight(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleLineRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleLineRight(nIndex, param0);
        }
        
        /// <summary>
        /// Edge colors follow the same pattern as the back color. Getters return a decoded Color,
        /// and setters take the raw uint OLE value.
        /// </summary>
        public virtual System.Drawing.Color get_StyleColorTop(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleColorTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_StyleColorTop(nIndex));
        }
        
        /// <summary>
        /// No Color is accepted here; passing a Color means converting it to its OLE uint first, in
        /// the byte order described at get_StyleBackColor.
        /// </summary>
        public virtual void set_StyleColorTop(short nIndex, uint param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleColorTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleColorTop(nIndex, param0);
        }
        
        public virtual System.Drawing.Color get_StyleColorBottom(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleColorBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_StyleColorBottom(nIndex));
        }
        
        public virtual void set_StyleColorBottom(short nIndex, uint param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleColorBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleColorBottom(nIndex, param0);
        }
        
        public virtual System.Drawing.Color get_StyleColorLeft(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleColorLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_StyleColorLeft(nIndex));
        }
        
        public virtual void set_StyleColorLeft(short nIndex, uint param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleColorLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleColorLeft(nIndex, param0);
        }
        
        public virtual System.Drawing.Color get_StyleColorRight(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleColorRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_StyleColorRight(nIndex));
        }
        
        public virtual void set_StyleColorRight(short nIndex, uint param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleColorRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleColorRight(nIndex, param0);
        }
        
        /// <summary>
        /// Decoded like get_StyleBackColor. A raw value with the high bit set, such as 0x80000005,
        /// is read by GetColorFromOleColor as a system color rather than as literal RGB bytes.
        /// </summary>
        public virtual System.Drawing.Color get_StyleForeColor(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_StyleForeColor(nIndex));
        }
        
        /// <summary>
        /// The uint goes to the control untouched, so a system-color value with the high bit set is
        /// stored as that code, not as the RGB it currently resolves to.
        /// </summary>
        public virtual void set_StyleForeColor(short nIndex, uint param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleForeColor(nIndex, param0);
        }
        
        /// <summary>
        /// The style's font is exposed only as this short number. No Font object is created or
        /// converted here, unlike the color and image accessors.
        /// </summary>
        public virtual short get_StyleFontIndex(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleFontIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_StyleFontIndex(nIndex);
        }
        
        public virtual void set_StyleFontIndex(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleFontIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleFontIndex(nIndex, param0);
        }
        
        /// <summary>
        /// The description string is passed back exactly as the control holds it.
        /// </summary>
        public virtual string get_StyleDescription(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleDescription", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_StyleDescription(nIndex);
        }
        
        public virtual void set_StyleDescription(short nIndex, string param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleDescription", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleDescription(nIndex, param0);
        }
        
        /// <summary>
        /// One flag per column, read from the control each time it is asked for.
        /// </summary>
        public virtual bool get_ColumnAllowNulls(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColumnAllowNulls", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnAllowNulls(nIndex);
        }
        
        public virtual void set_ColumnAllowNulls(short nIndex, bool param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColumnAllowNulls", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnAllowNulls(nIndex, param0);
        }
        
        /// <summary>
        /// Returns the column's style as a short, the same type as the nIndex of the Style*
        /// accessors, so the result can be fed to them directly.
        /// </summary>
        public virtual short get_ColumnStyle(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColumnStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnStyle(nIndex);
        }
        
        /// <summary>
        /// The style number is written without checking that a style with that index exists.
        /// </summary>
        public virtual void set_ColumnStyle(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColumnStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnStyle(nIndex, param0);
        }
        
        /// <summary>
        /// Cell-level border reads take both indexes and return the control's per-cell value. They
        /// are separate calls from the Style* accessors, and this class does no merging of a cell's
        /// own value with its style's value.
        /// </summary>
        public virtual short get_CellLineTop(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellLineTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellLineTop(nIndex, nColumn);
        }
        
        public virtual short get_CellLineBottom(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellLineBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellLineBottom(nIndex, nColumn);
        }
        
        public virtual short get_CellLineLeft(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellLineLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellLineLeft(nIndex, nColumn);
        }
        
        public virtual short get_CellLineRight(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellLineRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellLineRight(nIndex, nColumn);
        }
        
        /// <summary>
        /// Cell edge colors are decoded from OLE values exactly like the style edge colors, using
        /// 0x00BBGGRR byte order.
        /// </summary>
        public virtual System.Drawing.Color get_CellColorTop(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellColorTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_CellColorTop(nIndex, nColumn));
        }
        
        public virtual System.Drawing.Color get_CellColorBottom(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellColorBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_CellColorBottom(nIndex, nColumn));
        }
        
        public virtual System.Drawing.Color get_CellColorLeft(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellColorLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_CellColorLeft(nIndex, nColumn));
        }
        
        public virtual System.Drawing.Color get_CellColorRight(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellColorRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_CellColorRight(nIndex, nColumn));
        }
        
        /// <summary>
        /// The cell's back color, decoded by GetColorFromOleColor, so a system-color value comes
        /// back as a system Color rather than fixed RGB.
        /// </summary>
        public virtual System.Drawing.Color get_CellBackColor(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_CellBackColor(nIndex, nColumn));
        }
        
        public virtual System.Drawing.Color get_CellForeColor(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.get_CellForeColor(nIndex, nColumn));
        }
        
        /// <summary>
        /// The alignment of one cell as a short, with the same type as get_StyleAlignment, so the
        /// two can be compared directly.
        /// </summary>
        public virtual short get_CellAlignment(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellAlignment(nIndex, nColumn);
        }
        
        /// <summary>
        /// Returned as a bool, unlike the short from get_StyleReadOnly.
        /// </summary>
        public virtual bool get_CellReadOnly(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellReadOnly", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellReadOnly(nIndex, nColumn);
        }
        
        /// <summary>
        /// The style's border priority flag, taken straight from the control.
        /// </summary>
        public virtual bool get_StyleBorderPriority(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_StyleBorderPriority", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_StyleBorderPriority(nIndex);
        }
        
        public virtual void set_StyleBorderPriority(short nIndex, bool param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_StyleBorderPriority", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_StyleBorderPriority(nIndex, param0);
        }
        
        /// <summary>
        /// Returns a style number as a short, the same type as the nIndex taken by the Style*
        /// accessors. A call like get_StyleBackColor(get_CellStyle(nIndex, nColumn)) therefore
        /// needs no cast, though it makes two calls into the control.
        /// </summary>
        public virtual short get_CellStyle(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellStyle(nIndex, nColumn);
        }
        
        /// <summary>
        /// Assigns a style number to one cell; each cell needs its own call, and no range check is
        /// done on param0.
        /// </summary>
        public virtual void set_CellStyle(int nIndex, short nColumn, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_CellStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_CellStyle(nIndex, nColumn, param0);
        }
        
        /// <summary>
        /// The numeric content of a cell as a double. The text shown for the same cell is read
        /// separately through get_CellDisplayText.
        /// </summary>
        public virtual double get_CellValue(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellValue", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The double comes back as the control gives it. set_CellValue likewise passes a
            // double straight through, so no rounding or scaling happens on this side.
            return this.ocx.get_CellValue(nIndex, nColumn);
        }
        
        /// <summary>
        /// A NaN or infinite double is not filtered here and reaches the control as given.
        /// </summary>
        public virtual void set_CellValue(int nIndex, short nColumn, double param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_CellValue", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_CellValue(nIndex, nColumn, param0);
        }
        
        /// <summary>
        /// The item's string is returned as the control holds it; nothing is trimmed or converted.
        /// </summary>
        public virtual string get_ItemCargo(int nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ItemCargo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ItemCargo(nIndex);
        }
        
        public virtual void set_ItemCargo(int nIndex, string param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ItemCargo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ItemCargo(nIndex, param0);
        }
        
        /// <summary>
        /// A 32-bit int per item. Any value from int.MinValue to int.MaxValue is forwarded without
        /// check in both directions.
        /// </summary>
        public virtual int get_ItemData(int nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ItemData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ItemData(nIndex);
        }
        
        public virtual void set_ItemData(int nIndex, int param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ItemData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ItemData(nIndex, param0);
        }
        
        /// <summary>
        /// The selection state of one item, read fresh from the control on every call.
        /// </summary>
        public virtual bool get_ItemSelect(int nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ItemSelect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ItemSelect(nIndex);
        }
        
        /// <summary>
        /// Each call changes one item. Selecting n items takes n calls, and each of them rechecks
        /// ocx.
        /// </summary>
        public virtual void set_ItemSelect(int nIndex, bool param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ItemSelect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ItemSelect(nIndex, param0);
        }
        
        /// <summary>
        /// Read-only text of one cell as the control renders it. It is a separate call from
        /// get_CellValue, so the two can disagree if the cell changes between calls.
        /// </summary>
        public virtual string get_CellDisplayText(int nIndex, short nColumn) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_CellDisplayText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_CellDisplayText(nIndex, nColumn);
        }
        
        /// <summary>
        /// The limit is a short, so the largest value that can be read or written here is 32767. An
        /// unchecked cast of 32768 from an int would arrive as -32768.
        /// </summary>
        public virtual short get_ComboMaxItems(short nIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ComboMaxItems", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboMaxItems(nIndex);
        }
        
        /// <summary>
        /// Writes the limit for one combo. Its effect on items already in the combo is left to the
        /// control.
        /// </summary>
        public virtual void set_ComboMaxItems(short nIndex, short param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ComboMaxItems", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboMaxItems(nIndex, param0);
        }
    }
}
#pragma warning restore 1591
