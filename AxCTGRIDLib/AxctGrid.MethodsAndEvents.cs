/*
 * Exposes the ctGrid ActiveX control's methods and events to Windows Forms code through AxHost.
 * Each method first checks the ocx reference. If it is null, the method throws
 * AxHost.InvalidActiveXStateException tagged with its own name and MethodInvoke. Otherwise it
 * forwards its arguments unchanged to the same-named ocx member and returns that result. The four
 * combo color getters are the only ones that change a result, converting it with
 * GetColorFromOleColor. Events use explicit add and remove accessors that combine handlers into
 * delegate fields while holding a lock on the instance; nothing here invokes those handlers.
 */
namespace AxCTGRIDLib
{
    using System.Drawing;
    using System.Windows.Forms;

    /// <summary>
    /// AxHost subclass for ctGrid.
    /// </summary>
    public partial class AxctGrid : AxHost
    {
        #region Methods

        /// <summary>
        /// set_ColumnCurrencyType
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nType">short nType</param>
        public virtual void set_ColumnCurrencyType(short nIndex, short nType)
        {
            // Every method here opens with this guard. While ocx is null, the call stops before
            // reaching the control and throws InvalidActiveXStateException carrying the method's
            // name and ActiveXInvokeKind.MethodInvoke, so the caller can tell which member was
            // used too early. In that case nothing is sent to the control and no argument is
            // looked at.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnCurrencyType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Both shorts go to the control as given, with no range check here. A caller holding
            // an int must cast, and in an unchecked context (short)40000 wraps to -25536 (40000
            // minus 65536), so an out-of-range index reaches the control as a different, negative
            // value.
            this.ocx.set_ColumnCurrencyType(nIndex, nType);
        }

        /// <summary>
        /// get_ItemDeleted
        /// </summary>
        /// <param name="nIndex">int nIndex</param>
        /// <returns></returns>
        public virtual bool get_ItemDeleted(int nIndex)
        {
            // get_ItemDeleted and set_ItemDeleted form a read/write pair keyed by the same int
            // nIndex. Both are ordinary methods, so a null ocx is reported as MethodInvoke rather
            // than PropertyGet or PropertySet.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ItemDeleted", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The bool from the control is returned untouched. Here nIndex is an int rather than
            // the short used for column indices, so values above 32767 need no cast.
            return this.ocx.get_ItemDeleted(nIndex);
        }

        /// <summary>
        /// set_ItemDeleted
        /// </summary>
        /// <param name="nIndex">int nIndex</param>
        /// <param name="bDeleted">bool bDeleted</param>
        public virtual void set_ItemDeleted(int nIndex, bool bDeleted)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ItemDeleted", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // No try/catch surrounds the forwarded call, so any exception the control's call
            // raises reaches the caller unchanged. The same holds for every method in this class.
            this.ocx.set_ItemDeleted(nIndex, bDeleted);
        }

        /// <summary>
        /// SetADORecordset
        /// </summary>
        /// <param name="aDORecordset">ADODB.Recordset aDORecordset</param>
        public virtual void SetADORecordset(ADODB.Recordset aDORecordset)
        {
            // The recordset reference, null included, is handed straight to the control. This
            // wrapper neither checks it nor stores it in any field of its own, so the caller stays
            // responsible for that ADODB object.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetADORecordset", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetADORecordset(aDORecordset);
        }

        /// <summary>
        /// DBRefresh
        /// </summary>
        public virtual void DBRefresh()
        {
            // Takes no arguments and returns nothing, so an exception raised by the control is the
            // only outcome the caller can see.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DBRefresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DBRefresh();
        }

        /// <summary>
        /// FindText
        /// </summary>
        /// <param name="strText">string strText</param>
        /// <param name="nIndex">int nIndex</param>
        /// <param name="nColumn">short nColumn</param>
        /// <param name="bSoftSeek">bool bSoftSeek</param>
        /// <param name="bMatchCase">bool bMatchCase</param>
        /// <returns></returns>
        public virtual int FindText(string strText, int nIndex, short nColumn, bool bSoftSeek, bool bMatchCase)
        {
            // All five arguments pass through in declared order: strText, the int nIndex, the
            // short nColumn, then bSoftSeek and bMatchCase. Swapping the two bools still compiles,
            // so naming them at the call site (bMatchCase: true) guards against mix-ups.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("FindText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The int result comes straight from the control; this wrapper gives it no meaning and
            // adds no not-found value of its own.
            return this.ocx.FindText(strText, nIndex, nColumn, bSoftSeek, bMatchCase);
        }

        /// <summary>
        /// get_ColumnHeaderAlign
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual short get_ColumnHeaderAlign(short nIndex)
        {
            // The getter and setter for header alignment share the short nIndex key. A value read
            // here can be passed unchanged to set_ColumnHeaderAlign, because both use short.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnHeaderAlign", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnHeaderAlign(nIndex);
        }

        /// <summary>
        /// set_ColumnHeaderAlign
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nColumnAlign">short nColumnAlign</param>
        public virtual void set_ColumnHeaderAlign(short nIndex, short nColumnAlign)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnHeaderAlign", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // nColumnAlign can be any short. No enumeration limits it in this wrapper, so an
            // unsupported value can only be rejected, if at all, by the control.
            this.ocx.set_ColumnHeaderAlign(nIndex, nColumnAlign);
        }

        /// <summary>
        /// get_ColumnKeyID
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual int get_ColumnKeyID(short nIndex)
        {
            // The types match FindColumnKeyID: this returns an int key for a short column index,
            // and FindColumnKeyID takes such an int key and returns a short.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnKeyID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnKeyID(nIndex);
        }

        /// <summary>
        /// set_ColumnKeyID
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nColumnKeyID">int nColumnKeyID</param>
        public virtual void set_ColumnKeyID(short nIndex, int nColumnKeyID)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnKeyID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Nothing here prevents two columns from receiving the same nColumnKeyID. Which one
            // FindColumnKeyID then returns is up to the control, not this wrapper.
            this.ocx.set_ColumnKeyID(nIndex, nColumnKeyID);
        }

        /// <summary>
        /// FindColumnKeyID
        /// </summary>
        /// <param name="nKeyID">int nKeyID</param>
        /// <returns></returns>
        public virtual short FindColumnKeyID(int nKeyID)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("FindColumnKeyID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The short comes back exactly as the control produced it. The wrapper adds no check
            // for a key that matched no column.
            return this.ocx.FindColumnKeyID(nKeyID);
        }

        /// <summary>
        /// SortMultiColumns
        /// </summary>
        /// <param name="nColumn1">short nColumn1</param>
        /// <param name="nColumn2">short nColumn2</param>
        /// <param name="nColumn3">short nColumn3</param>
        public virtual void SortMultiColumns(short nColumn1, short nColumn2, short nColumn3)
        {
            // Exactly three column indices are forwarded each time. There is no overload with
            // fewer, so a caller sorting on one or two columns must still supply values for all
            // three parameters.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SortMultiColumns", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SortMultiColumns(nColumn1, nColumn2, nColumn3);
        }

        /// <summary>
        /// MoveFirst
        /// </summary>
        public virtual void MoveFirst()
        {
            // MoveFirst, MoveLast, MoveNext and MovePrevious each forward a call with no
            // parameters and return nothing. The wrapper keeps no position of its own, so the
            // current position is held only by the control.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MoveFirst", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MoveFirst();
        }

        /// <summary>
        /// MoveLast
        /// </summary>
        public virtual void MoveLast()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MoveLast", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Like MoveFirst, this reports no result. A caller learns nothing here about whether
            // the position changed.
            this.ocx.MoveLast();
        }

        /// <summary>
        /// MoveNext
        /// </summary>
        public virtual void MoveNext()
        {
            // Repeated MoveNext calls are not bounded in this wrapper. What happens past the end
            // is decided entirely by the control.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MoveNext", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MoveNext();
        }

        /// <summary>
        /// MovePrevious
        /// </summary>
        public virtual void MovePrevious()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MovePrevious", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Symmetric with MoveNext: a single forwarded call, with no check on whether an
            // earlier item exists.
            this.ocx.MovePrevious();
        }

        /// <summary>
        /// ComboDropDown
        /// </summary>
        public virtual void ComboDropDown(short nColumn)
        {
            // Only the short column index is passed, and the method returns nothing to say whether
            // a drop-down actually opened.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ComboDropDown", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ComboDropDown(nColumn);
        }

        /// <summary>
        /// get_ComboItemDataText
        /// </summary>
        /// <param name="nCombo">short nCombo</param>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual string get_ComboItemDataText(short nCombo, short nIndex)
        {
            // Combo entries are addressed by two shorts, nCombo then nIndex. Reversing them still
            // compiles because both are short, so the order must match the declaration.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboItemDataText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboItemDataText(nCombo, nIndex);
        }

        /// <summary>
        /// set_ComboItemDataText
        /// </summary>
        /// <param name="nCombo">short nCombo</param>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="strText">string strText</param>
        public virtual void set_ComboItemDataText(short nCombo, short nIndex, string strText)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboItemDataText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // strText, null or empty included, reaches the control unchanged; there is no trimming
            // or length check.
            this.ocx.set_ComboItemDataText(nCombo, nIndex, strText);
        }

        /// <summary>
        /// DBUpdateBatch
        /// </summary>
        /// <returns></returns>
        public virtual bool DBUpdateBatch()
        {
            // The control's bool is returned without inspection. A false result raises nothing
            // here, so callers must test the value themselves.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DBUpdateBatch", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DBUpdateBatch();
        }

        /// <summary>
        /// DBUpdate
        /// </summary>
        /// <returns></returns>
        public virtual bool DBUpdate()
        {
            // Like DBUpdateBatch, this returns the control's bool unchanged and throws only when
            // ocx is null. Ignoring the return value discards the only outcome this wrapper
            // reports.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DBUpdate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DBUpdate();
        }

        /// <summary>
        /// ItemModified
        /// </summary>
        /// <returns></returns>
        public virtual bool ItemModified()
        {
            // Unlike get_ItemDeleted, this takes no index, so the wrapper supplies no item
            // position. The answer depends only on the control's state at the time of the call.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ItemModified", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ItemModified();
        }

        /// <summary>
        /// CommitEdit
        /// </summary>
        public virtual void CommitEdit()
        {
            // Takes no parameters and returns nothing. Any editing state it acts on lives in the
            // control, because these methods keep no fields of their own.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CommitEdit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CommitEdit();
        }

        /// <summary>
        /// DBFilter
        /// </summary>
        /// <param name="strText">string strText</param>
        /// <returns></returns>
        public virtual bool DBFilter(string strText)
        {
            // The filter text is forwarded verbatim and the control's bool comes back unchanged.
            // This wrapper neither parses nor escapes strText.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DBFilter", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DBFilter(strText);
        }

        /// <summary>
        /// DBCancelUpdate
        /// </summary>
        public virtual void DBCancelUpdate()
        {
            // Returns nothing, unlike DBUpdate and DBUpdateBatch, so there is no result to check.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DBCancelUpdate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DBCancelUpdate();
        }

        /// <summary>
        /// AboutBox
        /// </summary>
        public virtual void AboutBox()
        {
            // The null-ocx guard applies here as well, so even this call fails while ocx is null.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        /// <summary>
        /// get_ComboHeaderBorder
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual short get_ComboHeaderBorder(short nIndex)
        {
            // The Combo* getters and setters from here on take a short nIndex. Each getter has a
            // set_ partner that forwards to the matching ocx member with the same index.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboHeaderBorder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboHeaderBorder(nIndex);
        }

        /// <summary>
        /// set_ComboHeaderBorder
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nStyle">short nStyle</param>
        public virtual void set_ComboHeaderBorder(short nIndex, short nStyle)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboHeaderBorder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // nStyle is forwarded as any short. Nothing here ties it to a named set of styles.
            this.ocx.set_ComboHeaderBorder(nIndex, nStyle);
        }

        /// <summary>
        /// get_ComboAutoComplete
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual bool get_ComboAutoComplete(short nIndex)
        {
            // A bool read/write pair. The value read here can be written back through
            // set_ComboAutoComplete without conversion.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboAutoComplete", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboAutoComplete(nIndex);
        }

        /// <summary>
        /// set_ComboAutoComplete
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="bAutoComplete">bool bAutoComplete</param>
        public virtual void set_ComboAutoComplete(short nIndex, bool bAutoComplete)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboAutoComplete", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboAutoComplete(nIndex, bAutoComplete);
        }

        /// <summary>
        /// get_ComboDisplayHeader
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual bool get_ComboDisplayHeader(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboDisplayHeader", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Returns the control's bool as is. Setting it through set_ComboDisplayHeader is a
            // separate call to a separate ocx member.
            return this.ocx.get_ComboDisplayHeader(nIndex);
        }

        /// <summary>
        /// set_ComboDisplayHeader
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="bDisplay">bool bDisplay</param>
        public virtual void set_ComboDisplayHeader(short nIndex, bool bDisplay)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboDisplayHeader", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboDisplayHeader(nIndex, bDisplay);
        }

        /// <summary>
        /// get_ComboBackColor
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual Color get_ComboBackColor(short nIndex)
        {
            // This getter converts its result. The control's OLE color passes through
            // AxHost.GetColorFromOleColor, so callers receive a System.Drawing.Color instead of
            // the raw value.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboBackColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetColorFromOleColor(this.ocx.get_ComboBackColor(nIndex));
        }

        /// <summary>
        /// set_ComboBackColor
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nBackColor">uint nBackColor</param>
        public virtual void set_ComboBackColor(short nIndex, uint nBackColor)
        {
            // The setter does not mirror the getter: it takes a raw uint OLE color, not a Color.
            // To write a Color back, convert it first. For example,
            // (uint)ColorTranslator.ToOle(Color.Red) gives 255, because OLE colors keep red in the
            // low byte.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboBackColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboBackColor(nIndex, nBackColor);
        }

        /// <summary>
        /// get_ComboForeColor
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual Color get_ComboForeColor(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Uses the same conversion as get_ComboBackColor. A value of 255 from the control
            // comes back as a Color with R 255, G 0 and B 0.
            return GetColorFromOleColor(this.ocx.get_ComboForeColor(nIndex));
        }

        /// <summary>
        /// set_ComboForeColor
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nForeColor">uint nForeColor</param>
        public virtual void set_ComboForeColor(short nIndex, uint nForeColor)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The uint is forwarded bit for bit; no Color conversion happens on the way in.
            this.ocx.set_ComboForeColor(nIndex, nForeColor);
        }

        /// <summary>
        /// get_ComboHeaderBackColor
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual Color get_ComboHeaderBackColor(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboHeaderBackColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Also converted through GetColorFromOleColor, so what is read here is a Color while
            // set_ComboHeaderBackColor expects a uint.
            return GetColorFromOleColor(this.ocx.get_ComboHeaderBackColor(nIndex));
        }

        /// <summary>
        /// set_ComboHeaderBackColor
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nBackColor">uint nBackColor</param>
        public virtual void set_ComboHeaderBackColor(short nIndex, uint nBackColor)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboHeaderBackColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Takes the same uint OLE form as the other combo color setters. Pass a converted
            // value, not a Color's ToArgb(), which puts the bytes in a different order.
            this.ocx.set_ComboHeaderBackColor(nIndex, nBackColor);
        }

        /// <summary>
        /// get_ComboHeaderForeColor
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual Color get_ComboHeaderForeColor(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboHeaderForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Converted to Color like the other three combo color getters; it is the last of the
            // four conversions in this class.
            return GetColorFromOleColor(this.ocx.get_ComboHeaderForeColor(nIndex));
        }

        /// <summary>
        /// set_ComboHeaderForeColor
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nForeColor">uint nForeColor</param>
        public virtual void set_ComboHeaderForeColor(short nIndex, uint nForeColor)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboHeaderForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The raw uint reaches the control unchanged.
            this.ocx.set_ComboHeaderForeColor(nIndex, nForeColor);
        }

        /// <summary>
        /// get_ComboDataColumn
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual short get_ComboDataColumn(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboDataColumn", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // A short is returned as is. The setter below takes the same short type for nColumn,
            // so values round-trip without casts.
            return this.ocx.get_ComboDataColumn(nIndex);
        }

        /// <summary>
        /// set_ComboDataColumn
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nColumn">short nColumn</param>
        public virtual void set_ComboDataColumn(short nIndex, short nColumn)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboDataColumn", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboDataColumn(nIndex, nColumn);
        }

        /// <summary>
        /// get_ComboHeaderCaption
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nColumn">short nColumn</param>
        /// <returns></returns>
        public virtual string get_ComboHeaderCaption(short nIndex, short nColumn)
        {
            // Captions are addressed by two shorts, nIndex then nColumn. Like the combo item
            // members, the order matters and the compiler cannot catch a swap.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboHeaderCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboHeaderCaption(nIndex, nColumn);
        }

        /// <summary>
        /// set_ComboHeaderCaption
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nColumn">short nColumn</param>
        /// <param name="strText">string strText</param>
        public virtual void set_ComboHeaderCaption(short nIndex, short nColumn, string strText)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboHeaderCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // strText is forwarded verbatim for the given nIndex and nColumn pair.
            this.ocx.set_ComboHeaderCaption(nIndex, nColumn, strText);
        }

        /// <summary>
        /// get_ComboHeaderWidth
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nColumn">short nColumn</param>
        /// <returns></returns>
        public virtual short get_ComboHeaderWidth(short nIndex, short nColumn)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboHeaderWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The width is a short, so the largest value a caller can pass or read is 32767. The
            // wrapper attaches no unit to it.
            return this.ocx.get_ComboHeaderWidth(nIndex, nColumn);
        }

        /// <summary>
        /// set_ComboHeaderWidth
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nColumn">short nColumn</param>
        /// <param name="nWidth">short nWidth</param>
        public virtual void set_ComboHeaderWidth(short nIndex, short nColumn, short nWidth)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboHeaderWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All three shorts pass through in order: nIndex, nColumn, nWidth. A negative nWidth
            // is not rejected here.
            this.ocx.set_ComboHeaderWidth(nIndex, nColumn, nWidth);
        }

        /// <summary>
        /// get_ColumnComboType
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual short get_ColumnComboType(short nIndex)
        {
            // The ColumnCombo* members take their short index as nIndex, just like the Combo*
            // members above. Each pair forwards to its own ocx getter and setter.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnComboType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnComboType(nIndex);
        }

        /// <summary>
        /// set_ColumnComboType
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nColumnComboType">short nColumnComboType</param>
        public virtual void set_ColumnComboType(short nIndex, short nColumnComboType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnComboType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // nColumnComboType is any short and reaches the control unchecked.
            this.ocx.set_ColumnComboType(nIndex, nColumnComboType);
        }

        /// <summary>
        /// get_ColumnComboList
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual short get_ColumnComboList(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnComboList", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Returns the control's short unchanged; set_ColumnComboList below accepts the same
            // type.
            return this.ocx.get_ColumnComboList(nIndex);
        }

        /// <summary>
        /// set_ColumnComboList
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nColumnComboList">short nColumnComboList</param>
        public virtual void set_ColumnComboList(short nIndex, short nColumnComboList)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnComboList", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnComboList(nIndex, nColumnComboList);
        }

        /// <summary>
        /// get_ComboAltColors
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual bool get_ComboAltColors(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboAltColors", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // A bool pair per nIndex. Reading and writing are separate calls, so the value can
            // change between a get and a later set.
            return this.ocx.get_ComboAltColors(nIndex);
        }

        /// <summary>
        /// set_ComboAltColors
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="bAlt">bool bAlt</param>
        public virtual void set_ComboAltColors(short nIndex, bool bAlt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboAltColors", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboAltColors(nIndex, bAlt);
        }

        /// <summary>
        /// get_ComboVertLines
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual bool get_ComboVertLines(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboVertLines", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Returns the control's bool for nIndex without caching it.
            return this.ocx.get_ComboVertLines(nIndex);
        }

        /// <summary>
        /// set_ComboVertLines
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="bLines">bool bLines</param>
        public virtual void set_ComboVertLines(short nIndex, bool bLines)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboVertLines", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboVertLines(nIndex, bLines);
        }

        /// <summary>
        /// get_ComboHorzLines
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual bool get_ComboHorzLines(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboHorzLines", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Like get_ComboVertLines, the bool is forwarded and returned as is.
            return this.ocx.get_ComboHorzLines(nIndex);
        }

        /// <summary>
        /// set_ComboHorzLines
        /// </summary>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="bLines">bool bLines</param>
        public virtual void set_ComboHorzLines(short nIndex, bool bLines)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboHorzLines", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ComboHorzLines(nIndex, bLines);
        }

        /// <summary>
        /// get_ComboItemText
        /// </summary>
        /// <param name="nCombo">short nCombo</param>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual string get_ComboItemText(short nCombo, short nIndex)
        {
            // Uses the same nCombo and nIndex keying as get_ComboItemDataText. Item text and item
            // data text go to different ocx members, so setting one does not pass through the
            // other in this wrapper.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboItemText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboItemText(nCombo, nIndex);
        }

        /// <summary>
        /// set_ComboItemText
        /// </summary>
        /// <param name="nCombo">short nCombo</param>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="strText">string strText</param>
        public virtual void set_ComboItemText(short nCombo, short nIndex, string strText)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboItemText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // strText, including null or an empty string, is forwarded without checks.
            this.ocx.set_ComboItemText(nCombo, nIndex, strText);
        }

        /// <summary>
        /// get_ComboItemPicture
        /// </summary>
        /// <param name="nCombo">short nCombo</param>
        /// <param name="nIndex">short nIndex</param>
        /// <returns></returns>
        public virtual short get_ComboItemPicture(short nCombo, short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ComboItemPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The picture is identified by a short, not an Image object, so callers pass and
            // receive an index-like number.
            return this.ocx.get_ComboItemPicture(nCombo, nIndex);
        }

        /// <summary>
        /// set_ComboItemPicture
        /// </summary>
        /// <param name="nCombo">short nCombo</param>
        /// <param name="nIndex">short nIndex</param>
        /// <param name="nPicture">short nPicture</param>
        public virtual void set_ComboItemPicture(short nCombo, short nIndex, short nPicture)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ComboItemPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All three shorts pass through as given: nCombo, nIndex, nPicture.
            this.ocx.set_ComboItemPicture(nCombo, nIndex, nPicture);
        }

        /// <summary>
        /// get_ColumnDropCalendar
        /// </summary>
        /// <param name="nColumn">short nColumn</param>
        /// <returns></returns>
        public virtual bool get_ColumnDropCalendar(short nColumn)
        {
            // The parameter here is named nColumn, whereas earlier Column* members name it nIndex.
            // Both are short and are forwarded the same way.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnDropCalendar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColumnDropCalendar(nColumn);
        }

        /// <summary>
        /// set_ColumnDropCalendar
        /// </summary>
        /// <param name="nColumn">short nColumn</param>
        /// <param name="bDropCalendar">bool bDropCalendar</param>
        public virtual void set_ColumnDropCalendar(short nColumn, bool bDropCalendar)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnDropCalendar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColumnDropCalendar(nColumn, bDropCalendar);
        }

        /// <summary>
        /// get_ColumnDataMask
        /// </summary>
        /// <param name="nColumn">short nColumn</param>
        /// <returns></returns>
        public virtual string get_ColumnDataMask(short nColumn)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnDataMask", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The mask string comes back exactly as the control returns it.
            return this.ocx.get_ColumnDataMask(nColumn);
        }

        /// <summary>
        /// set_ColumnDataMask
        /// </summary>
        /// <param name="nColumn">short nColumn</param>
        /// <param name="strMask">string strMask</param>
        public virtual void set_ColumnDataMask(short nColumn, string strMask)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnDataMask", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // strMask is forwarded verbatim. The wrapper neither interprets nor validates the mask
            // syntax.
            this.ocx.set_ColumnDataMask(nColumn, strMask);
        }

        /// <summary>
        /// get_ColumnMaxChars
        /// </summary>
        /// <param name="nColumn">short nColumn</param>
        /// <returns></returns>
        public virtual short get_ColumnMaxChars(short nColumn)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColumnMaxChars", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // A short result, so the largest limit it can express is 32767.
            return this.ocx.get_ColumnMaxChars(nColumn);
        }

        /// <summary>
        /// set_ColumnMaxChars
        /// </summary>
        /// <param name="nColumn">short nColumn</param>
        /// <param name="nMaxChars">short nMaxChars</param>
        public virtual void set_ColumnMaxChars(short nColumn, short nMaxChars)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColumnMaxChars", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // nMaxChars goes through unchecked, so zero or negative values reach the control as
            // given.
            this.ocx.set_ColumnMaxChars(nColumn, nMaxChars);
        }
        #endregion
        #region Events

        /// <summary>
        /// AxctGrid ClickEvent Event
        /// </summary>
        public event System.EventHandler ClickEvent
        {
            // MethodImplOptions.Synchronized makes this accessor hold a lock on this AxctGrid
            // instance. Concurrent add and remove calls on every event below therefore run one at
            // a time, and any other code that locks the same instance also blocks them. ClickEvent
            // stores handlers only in clickEvent, which is separate from the inherited
            // Control.Click.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.clickEvent += value; }
            // -= removes the last occurrence of value from clickEvent. Removing a handler that was
            // never added leaves the field unchanged and throws nothing.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.clickEvent -= value; }
        }

        /// <summary>
        /// AxctGrid DblClick Event
        /// </summary>
        public event System.EventHandler DblClick
        {
            // Typed as System.EventHandler, so subscribers get only the sender and an EventArgs
            // with no further data.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.dblClick += value; }
            // Once the last handler is removed, dblClick becomes null again.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.dblClick -= value; }
        }

        /// <summary>
        /// AxctGrid KeyDownEvent Event
        /// </summary>
        public event _DctGridEvents_KeyDownEventHandler KeyDownEvent
        {
            // Stored in keyDownEvent, apart from the inherited Control.KeyDown. Its delegate type
            // is _DctGridEvents_KeyDownEventHandler, so a standard KeyEventHandler cannot be
            // attached here.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.keyDownEvent += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.keyDownEvent -= value; }
        }

        /// <summary>
        /// AxctGrid KeyPressEvent Event
        /// </summary>
        public event _DctGridEvents_KeyPressEventHandler KeyPressEvent
        {
            // Adding the same handler twice puts it in keyPressEvent twice, so it runs twice per
            // invocation and needs two removals.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.keyPressEvent += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.keyPressEvent -= value; }
        }

        /// <summary>
        /// AxctGrid KeyUpEvent Event
        /// </summary>
        public event _DctGridEvents_KeyUpEventHandler KeyUpEvent
        {
            // Adding null leaves keyUpEvent unchanged, because combining a delegate with null
            // returns the other delegate.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.keyUpEvent += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.keyUpEvent -= value; }
        }

        /// <summary>
        /// AxctGrid MouseDownEvent Event
        /// </summary>
        public event _DctGridEvents_MouseDownEventHandler MouseDownEvent
        {
            // Kept apart from the inherited Control.MouseDown. Handlers added there are not added
            // to mouseDownEvent, and the reverse also holds.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.mouseDownEvent += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.mouseDownEvent -= value; }
        }

        /// <summary>
        /// AxctGrid MouseMoveEvent Event
        /// </summary>
        public event _DctGridEvents_MouseMoveEventHandler MouseMoveEvent
        {
            // Handlers are kept in subscription order inside mouseMoveEvent, because += appends to
            // the invocation list.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.mouseMoveEvent += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.mouseMoveEvent -= value; }
        }

        /// <summary>
        /// AxctGrid MouseUpEvent Event
        /// </summary>
        public event _DctGridEvents_MouseUpEventHandler MouseUpEvent
        {
            // The lock taken here is the same instance lock used by all the other accessors, so
            // subscribing to different events from different threads still runs one at a time.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.mouseUpEvent += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.mouseUpEvent -= value; }
        }

        /// <summary>
        /// AxctGrid AfterCellEdit Event
        /// </summary>
        public event _DctGridEvents_AfterCellEditEventHandler AfterCellEdit
        {
            // Stores handlers in afterCellEdit using the _DctGridEvents_AfterCellEditEventHandler
            // delegate type; a handler must match that signature.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.afterCellEdit += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.afterCellEdit -= value; }
        }

        /// <summary>
        /// AxctGrid AfterCellExit Event
        /// </summary>
        public event _DctGridEvents_AfterCellExitEventHandler AfterCellExit
        {
            // Same pattern as the events above: a synchronized += into afterCellExit.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.afterCellExit += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.afterCellExit -= value; }
        }

        /// <summary>
        /// AxctGrid AfterCellWrite Event
        /// </summary>
        public event _DctGridEvents_AfterCellWriteEventHandler AfterCellWrite
        {
            // Handlers for AfterCellWrite go into afterCellWrite only; subscribing here does not
            // subscribe to AfterCellEdit or AfterCellExit.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.afterCellWrite += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.afterCellWrite -= value; }
        }

        /// <summary>
        /// AxctGrid BeforeCellEdit Event
        /// </summary>
        public event _DctGridEvents_BeforeCellEditEventHandler BeforeCellEdit
        {
            // beforeCellEdit is combined under the instance lock, so a handler added while another
            // thread removes one is not lost.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.beforeCellEdit += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.beforeCellEdit -= value; }
        }

        /// <summary>
        /// AxctGrid CellClick Event
        /// </summary>
        public event _DctGridEvents_CellClickEventHandler CellClick
        {
            // Kept in cellClick, which is separate from both clickEvent and the inherited
            // Control.Click.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.cellClick += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.cellClick -= value; }
        }

        /// <summary>
        /// AxctGrid CellDblClick Event
        /// </summary>
        public event _DctGridEvents_CellDblClickEventHandler CellDblClick
        {
            // cellDblClick holds these handlers separately from dblClick, so subscribing to one
            // does not subscribe to the other.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.cellDblClick += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.cellDblClick -= value; }
        }

        /// <summary>
        /// AxctGrid Change Event
        /// </summary>
        public event _DctGridEvents_ChangeEventHandler Change
        {
            // Stored in change through a synchronized +=. Duplicate handlers are kept as
            // duplicates.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.change += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.change -= value; }
        }

        /// <summary>
        /// AxctGrid CheckClick Event
        /// </summary>
        public event _DctGridEvents_CheckClickEventHandler CheckClick
        {
            // The checkClick field starts holding whatever was subscribed first; adding more
            // handlers appends them in order.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.checkClick += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.checkClick -= value; }
        }

        /// <summary>
        /// AxctGrid ColumnResize Event
        /// </summary>
        public event _DctGridEvents_ColumnResizeEventHandler ColumnResize
        {
            // Combines into columnResize under the instance lock.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.columnResize += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.columnResize -= value; }
        }

        /// <summary>
        /// AxctGrid CtrlError Event
        /// </summary>
        public event _DctGridEvents_CtrlErrorEventHandler CtrlError
        {
            // ctrlError stores handlers like every other event here. The accessor does no
            // filtering or error handling of its own.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.ctrlError += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.ctrlError -= value; }
        }

        /// <summary>
        /// AxctGrid FirstDraw Event
        /// </summary>
        public event System.EventHandler FirstDraw
        {
            // Another System.EventHandler event, so FirstDraw handlers get only the sender and an
            // EventArgs.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.firstDraw += value; }
            // Removal leaves firstDraw null once no handlers remain.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.firstDraw -= value; }
        }

        /// <summary>
        /// AxctGrid HeaderClick Event
        /// </summary>
        public event _DctGridEvents_HeaderClickEventHandler HeaderClick
        {
            // headerClick is separate from cellClick and clickEvent, each with its own delegate
            // type.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.headerClick += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.headerClick -= value; }
        }

        /// <summary>
        /// AxctGrid HeaderDblClick Event
        /// </summary>
        public event _DctGridEvents_HeaderDblClickEventHandler HeaderDblClick
        {
            // Stored in headerDblClick through the same synchronized pattern.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.headerDblClick += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.headerDblClick -= value; }
        }

        /// <summary>
        /// AxctGrid RightClick Event
        /// </summary>
        public event _DctGridEvents_RightClickEventHandler RightClick
        {
            // RightClick keeps its handlers in rightClick, apart from any inherited mouse events.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.rightClick += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.rightClick -= value; }
        }

        /// <summary>
        /// AxctGrid EditComplete Event
        /// </summary>
        public event _DctGridEvents_EditCompleteEventHandler EditComplete
        {
            // Handlers combine into editComplete in subscription order.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.editComplete += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.editComplete -= value; }
        }

        /// <summary>
        /// AxctGrid PreSort Event
        /// </summary>
        public event _DctGridEvents_PreSortEventHandler PreSort
        {
            // preSort is combined under the instance lock like the others.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.preSort += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.preSort -= value; }
        }

        /// <summary>
        /// AxctGrid ColumnSorted Event
        /// </summary>
        public event _DctGridEvents_ColumnSortedEventHandler ColumnSorted
        {
            // columnSorted is a distinct field from preSort, so each must be subscribed on its
            // own.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.columnSorted += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.columnSorted -= value; }
        }

        /// <summary>
        /// AxctGrid NullEntry Event
        /// </summary>
        public event _DctGridEvents_NullEntryEventHandler NullEntry
        {
            // Adding null to nullEntry changes nothing, since combining with null yields the
            // existing delegate.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.nullEntry += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.nullEntry -= value; }
        }

        /// <summary>
        /// AxctGrid SetTips Event
        /// </summary>
        public event _DctGridEvents_SetTipsEventHandler SetTips
        {
            // Handlers for SetTips combine into setTips under the instance lock.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.setTips += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.setTips -= value; }
        }

        /// <summary>
        /// AxctGrid CellOver Event
        /// </summary>
        public event _DctGridEvents_CellOverEventHandler CellOver
        {
            // cellOver receives handlers through +=, and a handler added twice runs twice.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.cellOver += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.cellOver -= value; }
        }

        /// <summary>
        /// AxctGrid PrePrint Event
        /// </summary>
        public event _DctGridEvents_PrePrintEventHandler PrePrint
        {
            // Stored in prePrint through the same synchronized accessor pattern.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.prePrint += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.prePrint -= value; }
        }

        /// <summary>
        /// AxctGrid VirtAddItem Event
        /// </summary>
        public event _DctGridEvents_VirtAddItemEventHandler VirtAddItem
        {
            // virtAddItem is updated under the instance lock; removing a handler that is not
            // present leaves it as it was.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.virtAddItem += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.virtAddItem -= value; }
        }

        /// <summary>
        /// AxctGrid Appended Event
        /// </summary>
        public event _DctGridEvents_AppendedEventHandler Appended
        {
            // appended is combined in subscription order.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.appended += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.appended -= value; }
        }

        /// <summary>
        /// AxctGrid Deleted Event
        /// </summary>
        public event _DctGridEvents_DeletedEventHandler Deleted
        {
            // The Deleted event keeps handlers in its own deleted field. Nothing here links it to
            // get_ItemDeleted or set_ItemDeleted.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.deleted += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.deleted -= value; }
        }

        /// <summary>
        /// AxctGrid CellKeyDown Event
        /// </summary>
        public event _DctGridEvents_CellKeyDownEventHandler CellKeyDown
        {
            // cellKeyDown is separate from keyDownEvent and from the inherited Control.KeyDown, so
            // each is subscribed independently.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.cellKeyDown += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.cellKeyDown -= value; }
        }

        /// <summary>
        /// AxctGrid CellKeyUp Event
        /// </summary>
        public event _DctGridEvents_CellKeyUpEventHandler CellKeyUp
        {
            // Handlers go into cellKeyUp only, not keyUpEvent.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.cellKeyUp += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.cellKeyUp -= value; }
        }

        /// <summary>
        /// AxctGrid CellKeyPress Event
        /// </summary>
        public event _DctGridEvents_CellKeyPressEventHandler CellKeyPress
        {
            // Likewise cellKeyPress is apart from keyPressEvent, each with its own delegate type.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.cellKeyPress += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.cellKeyPress -= value; }
        }

        /// <summary>
        /// AxctGrid DBError Event
        /// </summary>
        public event _DctGridEvents_DBErrorEventHandler DBError
        {
            // The backing field is named dbError. Subscribing here does not touch ctrlError.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.dbError += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.dbError -= value; }
        }

        /// <summary>
        /// AxctGrid ComboItemSelected Event
        /// </summary>
        public event _DctGridEvents_ComboItemSelectedEventHandler ComboItemSelected
        {
            // comboItemSelected combines handlers under the instance lock like every accessor in
            // this section.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.comboItemSelected += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.comboItemSelected -= value; }
        }

        /// <summary>
        /// AxctGrid BeforeChange Event
        /// </summary>
        public event _DctGridEvents_BeforeChangeEventHandler BeforeChange
        {
            // The last event follows the same synchronized pattern; beforeChange is separate from
            // the change field used by the Change event.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { this.beforeChange += value; }
            // -= on beforeChange removes one occurrence of value, the most recently added if there
            // are duplicates.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { this.beforeChange -= value; }
        }
        #endregion
    }
}
