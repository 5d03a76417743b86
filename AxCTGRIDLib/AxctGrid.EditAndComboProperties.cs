/*
 * Exposes the hosted grid control's edit, button, pre-column, pre-select, font and combo settings
 * as .NET properties of the AxHost wrapper. Every accessor first checks the ocx reference and,
 * when it is null, throws InvalidActiveXStateException naming the property and whether a get or a
 * set was attempted; otherwise it forwards the get or set to the same-named member of ocx. Values
 * cross the boundary in one of four ways. Shorts, bools, the int handle and the CTGRIDLib enums
 * pass through unchanged. Colors go through the AxHost OLE_COLOR converters, fonts through the
 * IFont converters with a cast to stdole.StdFont, and the one picture property through the
 * IPicture converters with a cast to stdole.StdPicture. Nothing is cached in the wrapper, so each
 * read asks the control and each write is handed to it at once.
 */
namespace AxCTGRIDLib {
    
    
    public partial class AxctGrid : System.Windows.Forms.AxHost {
        /// <summary>
        /// Dispatch id 105 starts the run from 105 to 137 used by the properties below, each one
        /// higher than the one before. The id ties the wrapper property to the matching member of
        /// the control's dispatch interface, so changing a number here detaches the property from
        /// its COM member. Hidden serialization keeps the Windows Forms designer from writing the
        /// value into generated initialization code, so a startup value has to be assigned in code.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonWidth {
            // Reads go to the control on every call and nothing is stored in the wrapper, so two
            // reads can differ if the control's value changed in between.
            get {
                // The null check guards every accessor in this file. Without it the forwarding
                // call on a null ocx would raise a bare NullReferenceException instead of the
                // descriptive AxHost exception.
                if ((this.ocx == null)) {
                    // The exception carries the property name and PropertyGet, so a caller
                    // catching it can tell which member was touched, and in which direction, while
                    // ocx was null.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ButtonWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The short is returned exactly as the control reports it, with no range check or
                // conversion on the wrapper side.
                return this.ocx.ButtonWidth;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ButtonWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // A caller holding an int must cast it to short. In an unchecked context
                // (short)40000 becomes -25536, and that is the value the control then receives, so
                // validate before casting when the source can exceed 32767.
                this.ocx.ButtonWidth = value;
            }
        }
        
        /// <summary>
        /// ButtonBevel, id 106, follows the same pass-through pattern as ButtonWidth: a short
        /// forwarded without conversion in both directions, behind the same ocx null guard.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonBevel {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ButtonBevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonBevel;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ButtonBevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonBevel = value;
            }
        }
        
        /// <summary>
        /// ComAliasName records that the COM side types this member as an unsigned 32-bit
        /// OLE_COLOR, while .NET callers see System.Drawing.Color. The getter and setter below
        /// translate between the two.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(107)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ButtonForeColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ButtonForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor reads the 0x00BBGGRR layout. An OLE value of 0x00563412
                // becomes the opaque color with red 0x12, green 0x34 and blue 0x56. A value with
                // the high bit set, such as 0x80000005, is read as a system color index rather
                // than as RGB.
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.ButtonForeColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ButtonForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor packs the color back into 0x00BBGGRR, so
                // Color.FromArgb(0x12, 0x34, 0x56) is sent as 0x00563412. Alpha has no slot in
                // that layout: Color.FromArgb(128, 255, 0, 0) is sent as 0x000000FF, and a later
                // read returns opaque red. A system color such as SystemColors.Window is sent as
                // its tagged index, 0x80000005.
                this.ocx.ButtonForeColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Enum-typed members such as CalendarAlign pass the CTGRIDLib.enumAlign value through with
        /// no translation. C# allows casting any underlying integer to the enum type, and such a
        /// value is forwarded to the control unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(108)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual CTGRIDLib.enumAlign CalendarAlign {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CalendarAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The getter returns the control's value as is, with no check against the named
                // members of enumAlign.
                return this.ocx.CalendarAlign;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CalendarAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CalendarAlign = value;
            }
        }
        
        /// <summary>
        /// EditBackColor, id 109, uses the same OLE_COLOR conversion as ButtonForeColor. Any alpha
        /// on the assigned color is dropped on the way in, and reads return an opaque color.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(109)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color EditBackColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Because the value passes through the OLE form, a read may not equal what was
                // assigned. An assigned Color.FromArgb(128, 255, 0, 0) reads back with alpha 255,
                // so == fails; compare the R, G and B channels instead.
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.EditBackColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // When a system color is assigned, the 0x80000000 tag stays in the OLE value, so
                // the control receives an index rather than a fixed RGB triple.
                this.ocx.EditBackColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// EditForeColor, id 110, mirrors EditBackColor: the same null guard and the same pair of
        /// OLE_COLOR converters, aimed at the control's EditForeColor member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(110)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color EditForeColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.EditForeColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EditForeColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// AlternateItems, id 111, is a plain short forwarded unchanged like ButtonWidth. The
        /// wrapper does not interpret the number, so any rule on its value lies with the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(111)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short AlternateItems {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AlternateItems", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AlternateItems;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AlternateItems", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // As with the other short setters, the value arrives here already narrowed to 16
                // bits, so any overflow happened in the caller's cast and not in this line.
                this.ocx.AlternateItems = value;
            }
        }
        
        /// <summary>
        /// PreColumnBorder, id 112, and PreSelectBorder, id 116, both use CTGRIDLib.enumBorderType.
        /// Because neither converts its value, a value read from one can be assigned directly to
        /// the other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(112)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual CTGRIDLib.enumBorderType PreColumnBorder {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PreColumnBorder;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The enum is passed straight to the control, so a value outside the named members
                // reaches it as its raw number.
                this.ocx.PreColumnBorder = value;
            }
        }
        
        /// <summary>
        /// PreColumnBackColor and PreColumnForeColor, ids 113 and 114, apply the OLE_COLOR round
        /// trip described on ButtonForeColor. Each setter writes only its own member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(113)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color PreColumnBackColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.PreColumnBackColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PreColumnBackColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(114)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color PreColumnForeColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.PreColumnForeColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PreColumnForeColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// ComAliasName marks the COM type as stdole.StdPicture while .NET callers see
        /// System.Drawing.Image. This is the only picture-typed member in this block.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(115)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image PreColumnPicture {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetPictureFromIPicture runs on every read, so code that needs the image
                // repeatedly should keep the returned Image rather than read the property in a
                // loop.
                return System.Windows.Forms.AxHost.GetPictureFromIPicture(this.ocx.PreColumnPicture);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetIPictureFromPicture returns an object, and the explicit cast to
                // stdole.StdPicture throws InvalidCastException if that object is not a
                // StdPicture. The cast runs before the assignment, so in that case nothing is sent
                // to the control.
                this.ocx.PreColumnPicture = ((stdole.StdPicture)(System.Windows.Forms.AxHost.GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// PreSelectBorder, id 116, shares enumBorderType and the unchanged pass-through with
        /// PreColumnBorder.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(116)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual CTGRIDLib.enumBorderType PreSelectBorder {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreSelectBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PreSelectBorder;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreSelectBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PreSelectBorder = value;
            }
        }
        
        /// <summary>
        /// PreSelectBackColor and PreSelectForeColor, ids 117 and 118, are separate OLE_COLOR
        /// members converted the same way as the pre-column colors above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(117)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color PreSelectBackColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreSelectBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.PreSelectBackColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreSelectBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PreSelectBackColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Same conversion again: for example, Color.FromArgb(0, 255, 0) goes out as 0x0000FF00,
        /// because green sits in the middle byte in both layouts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(118)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color PreSelectForeColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreSelectForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.PreSelectForeColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreSelectForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PreSelectForeColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Browsable(false) hides hWnd from the Properties window, in addition to keeping it out of
        /// designer code. ComAliasName notes that the COM type is a signed 32-bit integer, which is
        /// why the handle is surfaced as int rather than IntPtr.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(119)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        [System.Runtime.InteropServices.ComAliasName("System.Int32")]
        public virtual int hWnd {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("hWnd", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The getter returns the 32-bit number the control reports. To pass it where a
                // handle is expected, wrap it with new IntPtr(value), which sign-extends in a
                // 64-bit process.
                return this.ocx.hWnd;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("hWnd", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The setter forwards the number as is; the wrapper attaches no meaning to it and
                // does not check it against any window.
                this.ocx.hWnd = value;
            }
        }
        
        /// <summary>
        /// FontIndex1 through FontIndex4, ids 120 to 123, are four separate font members on the
        /// control, each with identical conversion code. ComAliasName marks their COM type as
        /// stdole.StdFont.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(120)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font FontIndex1 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontIndex1", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetFontFromIFont runs on every read, so store the returned Font rather than
                // reading the property repeatedly.
                return System.Windows.Forms.AxHost.GetFontFromIFont(this.ocx.FontIndex1);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontIndex1", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetIFontFromFont turns the .NET Font into an OLE font, and the cast narrows it
                // to stdole.StdFont. System.Drawing.Font is immutable, so changing the slot always
                // means assigning a new Font.
                this.ocx.FontIndex1 = ((stdole.StdFont)(System.Windows.Forms.AxHost.GetIFontFromFont(value)));
            }
        }
        
        /// <summary>
        /// FontIndex2, id 121, repeats the FontIndex1 pattern and writes only its own member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(121)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font FontIndex2 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontIndex2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetFontFromIFont(this.ocx.FontIndex2);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontIndex2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontIndex2 = ((stdole.StdFont)(System.Windows.Forms.AxHost.GetIFontFromFont(value)));
            }
        }
        
        /// <summary>
        /// FontIndex3, id 122, uses the same Font and StdFont conversion in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(122)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font FontIndex3 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontIndex3", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetFontFromIFont(this.ocx.FontIndex3);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontIndex3", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontIndex3 = ((stdole.StdFont)(System.Windows.Forms.AxHost.GetIFontFromFont(value)));
            }
        }
        
        /// <summary>
        /// FontIndex4, id 123, closes the group of four font members with the same conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(123)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font FontIndex4 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontIndex4", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetFontFromIFont(this.ocx.FontIndex4);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontIndex4", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontIndex4 = ((stdole.StdFont)(System.Windows.Forms.AxHost.GetIFontFromFont(value)));
            }
        }
        
        /// <summary>
        /// LockedColColor, id 124, is another OLE_COLOR member: alpha is dropped on set, and reads
        /// return opaque colors.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(124)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color LockedColColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockedColColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.LockedColColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockedColColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LockedColColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// CornerColor, id 125, uses the same color conversion; for example, assigning
        /// Color.FromArgb(0, 128, 255) sends 0x00FF8000.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(125)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color CornerColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CornerColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.CornerColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CornerColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CornerColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// EditExitType, id 126, passes a CTGRIDLib.enumExitType value through unchanged; the
        /// wrapper adds no logic tied to any particular member of that enum.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(126)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual CTGRIDLib.enumExitType EditExitType {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditExitType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EditExitType;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditExitType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EditExitType = value;
            }
        }
        
        /// <summary>
        /// MultiSelect, id 127, is the only bool in this block. It is forwarded as is, and the
        /// interop layer converts it to the COM boolean form.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(127)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool MultiSelect {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MultiSelect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The getter returns the control's current flag on each call, so reading it right
                // after a set shows the value the control kept.
                return this.ocx.MultiSelect;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MultiSelect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MultiSelect = value;
            }
        }
        
        /// <summary>
        /// ComboFont and ComboHeaderFont, ids 128 and 129, use the same Font-to-StdFont conversion
        /// as the FontIndex members. Each setter writes only the member it names.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(128)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font ComboFont {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetFontFromIFont(this.ocx.ComboFont);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // If the conversion does not yield a StdFont, the cast throws InvalidCastException
                // before the control's member is assigned.
                this.ocx.ComboFont = ((stdole.StdFont)(System.Windows.Forms.AxHost.GetIFontFromFont(value)));
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(129)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font ComboHeaderFont {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboHeaderFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetFontFromIFont(this.ocx.ComboHeaderFont);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboHeaderFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ComboHeaderFont = ((stdole.StdFont)(System.Windows.Forms.AxHost.GetIFontFromFont(value)));
            }
        }
        
        /// <summary>
        /// ComboAlign, id 130, uses the same enumAlign type as CalendarAlign, so a value can be
        /// copied between them without conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(130)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual CTGRIDLib.enumAlign ComboAlign {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ComboAlign;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ComboAlign = value;
            }
        }
        
        /// <summary>
        /// ComboHeightOffset, id 131, and ComboHeaderOffset, id 133, are shorts forwarded like
        /// ButtonWidth. The wrapper does not reject negative values; they are passed through.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ComboHeightOffset {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboHeightOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ComboHeightOffset;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboHeightOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ComboHeightOffset = value;
            }
        }
        
        /// <summary>
        /// ComboBorderColor, id 132, sits between the two offset properties in dispatch order but
        /// is a color, converted through OLE_COLOR like the others.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(132)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ComboBorderColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboBorderColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.ComboBorderColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboBorderColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ComboBorderColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// ComboHeaderOffset repeats the ComboHeightOffset pattern, with its own dispatch id and
        /// its own member on the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(133)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ComboHeaderOffset {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboHeaderOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ComboHeaderOffset;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboHeaderOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ComboHeaderOffset = value;
            }
        }
        
        /// <summary>
        /// ComboAltColorOdd and ComboAltColorEven, ids 134 and 135, are separate OLE_COLOR members.
        /// Setting both to SystemColors.Window sends 0x80000005 to each.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ComboAltColorOdd {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboAltColorOdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.ComboAltColorOdd);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboAltColorOdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ComboAltColorOdd = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// The even-row member has its own getter and setter, so the two colors can differ or match
        /// independently.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ComboAltColorEven {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboAltColorEven", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.ComboAltColorEven);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboAltColorEven", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ComboAltColorEven = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// ComboVertLineColor and ComboHorzLineColor, ids 136 and 137, are the last two dispatch
        /// ids in this block, and both use the OLE_COLOR converter pair.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(136)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ComboVertLineColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboVertLineColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.ComboVertLineColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboVertLineColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ComboVertLineColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(137)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ComboHorzLineColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboHorzLineColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.ComboHorzLineColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ComboHorzLineColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The converted value goes to the control in a single call. If the control returns
                // a failure HRESULT for it, the interop layer raises that failure as an exception
                // from this assignment.
                this.ocx.ComboHorzLineColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }    }
}
