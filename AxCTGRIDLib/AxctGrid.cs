/*
 * Hosts a COM grid control inside Windows Forms by deriving from AxHost, which creates the COM
 * class named by the class id and reaches it through the ocx field. Each public property forwards
 * its get or set to ocx. On the way in and out, AxHost helper methods convert colors, fonts and
 * pictures between the System.Drawing types and their OLE forms. Enabled and Font fall back to the
 * base Control values while ocx is null or its properties are not valid. Every grid-specific
 * property instead throws InvalidActiveXStateException while ocx is null, so those properties only
 * work once the grid is live. The private fields after ocx are the event multicaster, a
 * connection-point cookie and one delegate field per grid event.
 */
namespace AxCTGRIDLib
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using CTGRIDLib;
    
    [DefaultEvent("AfterCellEdit"), System.Windows.Forms.AxHost.ClsidAttribute("{8127b3af-8a1d-4696-be12-095f6af8c881}"), DesignTimeVisibleAttribute(true)]
    public partial class AxctGrid : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Interface reference to the hosted grid, read by every property in this class. While it
        /// is null, Enabled and Font return base Control values and every other property throws
        /// InvalidActiveXStateException.
        /// </summary>
        private CTGRIDLib._DctGrid ocx;
        
        private AxctGridEventMulticaster eventMulticaster;
        
        /// <summary>
        /// ConnectionPointCookie is the AxHost type that represents a sink's connection to a COM
        /// connection point; its Disconnect method releases that connection.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// One delegate field per grid event follows. Three of them (clickEvent, dblClick and
        /// firstDraw) use plain System.EventHandler. Every other one uses an interop delegate type
        /// named _DctGridEvents_ followed by the event name and EventHandler.
        /// </summary>
        private System.EventHandler clickEvent;
        
        private System.EventHandler dblClick;
        
        private _DctGridEvents_KeyDownEventHandler keyDownEvent;
        
        private _DctGridEvents_KeyPressEventHandler keyPressEvent;

        private _DctGridEvents_KeyUpEventHandler keyUpEvent;

        private _DctGridEvents_MouseDownEventHandler mouseDownEvent;

        private _DctGridEvents_MouseMoveEventHandler mouseMoveEvent;

        private _DctGridEvents_MouseUpEventHandler mouseUpEvent;

        private _DctGridEvents_AfterCellEditEventHandler afterCellEdit;

        private _DctGridEvents_AfterCellExitEventHandler afterCellExit;

        private _DctGridEvents_AfterCellWriteEventHandler afterCellWrite;

        private _DctGridEvents_BeforeCellEditEventHandler beforeCellEdit;

        private _DctGridEvents_CellClickEventHandler cellClick;

        private _DctGridEvents_CellDblClickEventHandler cellDblClick;

        private _DctGridEvents_ChangeEventHandler change;

        private _DctGridEvents_CheckClickEventHandler checkClick;

        private _DctGridEvents_ColumnResizeEventHandler columnResize;

        private _DctGridEvents_CtrlErrorEventHandler ctrlError;

        /// <summary>
        /// The last of the three System.EventHandler fields; the others are clickEvent and dblClick
        /// above.
        /// </summary>
        private System.EventHandler firstDraw;

        private _DctGridEvents_HeaderClickEventHandler headerClick;

        private _DctGridEvents_HeaderDblClickEventHandler headerDblClick;

        private _DctGridEvents_RightClickEventHandler rightClick;

        private _DctGridEvents_EditCompleteEventHandler editComplete;

        private _DctGridEvents_PreSortEventHandler preSort;

        private _DctGridEvents_ColumnSortedEventHandler columnSorted;

        private _DctGridEvents_NullEntryEventHandler nullEntry;

        private _DctGridEvents_SetTipsEventHandler setTips;

        private _DctGridEvents_CellOverEventHandler cellOver;

        private _DctGridEvents_PrePrintEventHandler prePrint;

        private _DctGridEvents_VirtAddItemEventHandler virtAddItem;

        private _DctGridEvents_AppendedEventHandler appended;

        private _DctGridEvents_DeletedEventHandler deleted;
        
        private _DctGridEvents_CellKeyDownEventHandler cellKeyDown;

        private _DctGridEvents_CellKeyUpEventHandler cellKeyUp;

        private _DctGridEvents_CellKeyPressEventHandler cellKeyPress;

        private _DctGridEvents_DBErrorEventHandler dbError;

        private _DctGridEvents_ComboItemSelectedEventHandler comboItemSelected;

        private _DctGridEvents_BeforeChangeEventHandler beforeChange;

        /// <summary>
        /// The class id string handed to the AxHost base constructor is the same id that appears in
        /// the ClsidAttribute on the class. The two are literal copies, so a change to one does not
        /// update the other.
        /// </summary>
        public AxctGrid() : 
                base("8127b3af-8a1d-4696-be12-095f6af8c881")
        {
            // Registers this class's AboutBox method as the delegate AxHost calls when the
            // about-box verb is invoked on the control.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// DispId -514 is the stock OLE dispatch id for Enabled. Browsable(true) keeps the override
        /// in the property grid, while Hidden stops the designer from writing it into generated
        /// code.
        /// </summary>
        [DispId(-514)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(true)]
        public override bool Enabled
        {
            // The grid is read only when ocx exists and AxHost's PropsValid returns true.
            // Otherwise, for example before the grid is created, the base Control value is
            // returned, so this getter never raises the invalid-state exception used by the
            // grid-specific properties.
            get
            {
                if ((ocx != null))
                {
                    if ((PropsValid() == true))
                    {
                        return ocx.Enabled;
                    }
                }
                return base.Enabled;
            }
            set
            {
                // The base value is stored first and kept even when ocx is null, so a value
                // assigned early is what the getter reports until the grid is live. Unlike the
                // getter, this setter does not consult PropsValid before writing to ocx.
                base.Enabled = value;
                if ((ocx != null))
                {
                    ocx.Enabled = value;
                }
            }
        }
        
        /// <summary>
        /// DispId -512 is the stock OLE dispatch id for Font. The grid holds its font as an OLE
        /// StdFont, so values are converted on every read and write.
        /// </summary>
        [ComAliasName("stdole.StdFont"), DispId(-512)]
        [Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override System.Drawing.Font Font
        {
            get
            {
                if ((ocx != null))
                {
                    // Same guard as Enabled: ocx must exist and PropsValid must return true before
                    // the grid's font is read; otherwise the base font is returned.
                    if ((PropsValid() == true))
                    {
                        // GetFontFromIFont, an AxHost helper, builds a new System.Drawing.Font
                        // from the grid's OLE font object.
                        return GetFontFromIFont(ocx.Font);
                    }
                }
                return base.Font;
            }
            set
            {
                // The base font is set even when ocx is null, so the value survives until the grid
                // exists and the getter's fallback returns it meanwhile.
                base.Font = value;
                if ((ocx != null))
                {
                    // GetIFontFromFont produces an OLE font object, which is cast to StdFont
                    // because that is the type of the grid's Font property; the cast throws
                    // InvalidCastException if the object is not an StdFont.
                    ocx.Font = ((stdole.StdFont)(GetIFontFromFont(value)));
                }
            }
        }
        
        /// <summary>
        /// From here on every property is marked DesignerSerializationVisibility.Hidden, so the
        /// Windows Forms designer writes none of them into generated initialization code. Each
        /// accessor checks ocx first and throws InvalidActiveXStateException while it is null.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1)]
        public virtual CTGRIDLib.enumBorder BorderType
        {
            get
            {
                if ((ocx == null))
                {
                    // The exception carries the property name and PropertyGet, so its message
                    // tells which accessor was called too early. The name is a literal string and
                    // does not change if the property is renamed.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderType;
            }
            set
            {
                if ((ocx == null))
                {
                    // Same guard for writes, reported with PropertySet so a failed assignment can
                    // be told apart from a failed read.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderType = value;
            }
        }
        
        /// <summary>
        /// ComAliasName System.UInt32 records that the grid stores this color as an unsigned 32-bit
        /// OLE color, not as a System.Drawing.Color. Conversion happens on every access.
        /// </summary>
        [DispId(2), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color BorderColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor translates the OLE value. For example, 0x000000FF, with red
                // in the low byte, comes back as a color with R 255, G 0 and B 0.
                return GetColorFromOleColor(ocx.BorderColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor packs the color back into OLE order, red in the low byte
                // and blue in the third byte. The same red becomes 0x000000FF again.
                ocx.BorderColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Exposed as CtlBackColor while it reads and writes ocx.BackColor, so the inherited
        /// Control.BackColor of the host keeps its own meaning and is not overridden here.
        /// </summary>
        [DispId(3), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color CtlBackColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Uses the same OLE color conversion as BorderColor, applied to the grid's
                // BackColor.
                return GetColorFromOleColor(ocx.BackColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BackColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Plain pass-through of a bool; no conversion is needed because the interop property is
        /// already bool.
        /// </summary>
        [DispId(4), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool DisplayTitle
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DisplayTitle;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisplayTitle = value;
            }
        }
        
        /// <summary>
        /// TitleBackColor and TitleForeColor below follow the same UInt32 OLE color conversion as
        /// BorderColor, each on its own grid property.
        /// </summary>
        [DispId(5), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color TitleBackColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.TitleBackColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleBackColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(6), ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color TitleForeColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.TitleForeColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleForeColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// The title string is passed to the grid unchanged. Nothing here checks for null or
        /// length, so how such values are handled is decided by the grid.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(7)]
        public virtual string TitleText
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TitleText;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleText = value;
            }
        }
        
        /// <summary>
        /// Converted through StdFont like Font, but with no PropsValid check and no base fallback.
        /// A null ocx throws here instead of returning a default.
        /// </summary>
        [ComAliasName("stdole.StdFont"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(8)]
        public virtual System.Drawing.Font TitleFont
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetFontFromIFont(ocx.TitleFont);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleFont = ((stdole.StdFont)(GetIFontFromFont(value)));
            }
        }
        
        /// <summary>
        /// Declared as System.Drawing.Image for .NET callers, while the grid holds an OLE
        /// StdPicture.
        /// </summary>
        [ComAliasName("stdole.StdPicture"), DispId(9), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Image TitleBackImage
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleBackImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetPictureFromIPicture converts the grid's OLE picture into a
                // System.Drawing.Image on every read.
                return GetPictureFromIPicture(ocx.TitleBackImage);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleBackImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetIPictureFromPicture builds an OLE picture from value, which is cast to
                // StdPicture to match the grid's TitleBackImage property type.
                ocx.TitleBackImage = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// Pass-through bool for the header, like DisplayTitle for the title.
        /// </summary>
        [DispId(10), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool DisplayHeader
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DisplayHeader;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisplayHeader = value;
            }
        }
        
        /// <summary>
        /// Header font takes the same StdFont conversion path as TitleFont, also without a base
        /// fallback.
        /// </summary>
        [ComAliasName("stdole.StdFont"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(11)]
        public virtual System.Drawing.Font HeaderFont
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetFontFromIFont(ocx.HeaderFont);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HeaderFont = ((stdole.StdFont)(GetIFontFromFont(value)));
            }
        }
        
        /// <summary>
        /// HeaderBackColor and HeaderForeColor use the UInt32 OLE color conversion shown for
        /// BorderColor.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(12), ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color HeaderBackColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.HeaderBackColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HeaderBackColor = GetOleColorFromColor(value);
            }
        }
        
        [ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(13)]
        public virtual System.Drawing.Color HeaderForeColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.HeaderForeColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HeaderForeColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Exposed as CtlForeColor while it maps to ocx.ForeColor, leaving the inherited
        /// Control.ForeColor of the host as a separate property, just as CtlBackColor does for
        /// BackColor.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32"), DispId(14)]
        public virtual System.Drawing.Color CtlForeColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.ForeColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ForeColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Passed through as a short, so it ranges from -32768 to 32767. A larger int needs an
        /// explicit cast, which in unchecked code wraps: 40000 becomes 40000 - 65536 = -25536.
        /// </summary>
        [DispId(15), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short HeightOffset
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeightOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HeightOffset;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeightOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HeightOffset = value;
            }
        }
        
        /// <summary>
        /// Another short passed straight through. No range or sign check happens here, so negative
        /// values reach the grid as given.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(16)]
        public virtual short HeaderOffset
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HeaderOffset;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HeaderOffset = value;
            }
        }
        
        /// <summary>
        /// Short pass-through like HeightOffset. TitleXOffset and TitleYOffset below follow the
        /// same pattern for their own grid properties.
        /// </summary>
        [DispId(17), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short TitleOffset
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TitleOffset;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleOffset = value;
            }
        }
        
        [DispId(18), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short TitleXOffset
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleXOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TitleXOffset;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleXOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleXOffset = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(19)]
        public virtual short TitleYOffset
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleYOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TitleYOffset;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleYOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleYOffset = value;
            }
        }
        
        /// <summary>
        /// The enum value is passed through unchanged. C# lets a cast integer outside enumAlign's
        /// named members through, and nothing here checks it against the defined values.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(20)]
        public virtual CTGRIDLib.enumAlign TitleAlign
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TitleAlign;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleAlign = value;
            }
        }
        
        /// <summary>
        /// Uses the same enumBorder type as BorderType, applied to the title instead of the whole
        /// control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(21)]
        public virtual CTGRIDLib.enumBorder TitleBorder
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TitleBorder;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleBorder = value;
            }
        }
        
        /// <summary>
        /// HeaderAlign and HeaderBorder mirror TitleAlign and TitleBorder with the same enum types,
        /// applied to the header.
        /// </summary>
        [DispId(22), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual CTGRIDLib.enumAlign HeaderAlign
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HeaderAlign;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HeaderAlign = value;
            }
        }
        
        [DispId(23), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual CTGRIDLib.enumBorder HeaderBorder
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HeaderBorder;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HeaderBorder = value;
            }
        }
        
        /// <summary>
        /// enumTitles value forwarded without conversion or validation.
        /// </summary>
        [DispId(24), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual CTGRIDLib.enumTitles TitleTextStyle
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleTextStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TitleTextStyle;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TitleTextStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleTextStyle = value;
            }
        }
        
        /// <summary>
        /// PreColumnType and PreColumnWidth below forward an enumPreColumn value and a short
        /// respectively, with no conversion.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(25)]
        public virtual CTGRIDLib.enumPreColumn PreColumnType
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PreColumnType;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PreColumnType = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(26)]
        public virtual short PreColumnWidth
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PreColumnWidth;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreColumnWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PreColumnWidth = value;
            }
        }
        
        /// <summary>
        /// A plain int read from and written to the grid with no conversion. Its meaning is defined
        /// by the grid, not by this wrapper.
        /// </summary>
        [DispId(27), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ControlPointer
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ControlPointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ControlPointer;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ControlPointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ControlPointer = value;
            }
        }
        
        /// <summary>
        /// HeaderXOffset and HeaderYOffset are short pass-throughs with the same -32768 to 32767
        /// range as the other offsets.
        /// </summary>
        [DispId(28), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short HeaderXOffset
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderXOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HeaderXOffset;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderXOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HeaderXOffset = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(29)]
        public virtual short HeaderYOffset
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderYOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HeaderYOffset;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderYOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HeaderYOffset = value;
            }
        }
        
        /// <summary>
        /// Typed as a string, and the whole string is sent to the grid. Nothing here limits it to
        /// one character or rejects null or empty values.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(30)]
        public virtual string DecimalChar
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DecimalChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DecimalChar;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DecimalChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DecimalChar = value;
            }
        }

        /// <summary>
        /// String pass-through with the same lack of length or null checks as DecimalChar.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(31)]
        public virtual string CommaChar
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CommaChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CommaChar;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CommaChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CommaChar = value;
            }
        }

        /// <summary>
        /// Last of the three string pass-throughs, built like DecimalChar and CommaChar; the
        /// null-ocx guard throws the invalid-state exception as in every grid-specific property.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(32)]
        public virtual string CurrencyChar
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrencyChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the grid's current string unchanged, with no conversion of its own.
                return ocx.CurrencyChar;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrencyChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Assigns the string to the grid directly. No local copy is kept, so the getter
                // always reads back whatever value the grid reports.
                ocx.CurrencyChar = value;
            }
        }
    }
}
