/*
 * Declares one delegate type per grid event, each taking the object that raised the event and an
 * argument object specific to that event. Handlers attached to the grid's events must match these
 * signatures. Every delegate names its own argument type, so two delegates with the same shape are
 * still distinct types and cannot be assigned to one another.
 */
namespace AxCTGRIDLib {
    
    
    /// <summary>
    /// The sender arrives typed as object, so a handler that needs the raising control's members
    /// must cast it first.
    /// </summary>
    public delegate void _DctGridEvents_CtrlErrorEventHandler(object sender, _DctGridEvents_CtrlErrorEvent e);
    
    public delegate void _DctGridEvents_DBErrorEventHandler(object sender, _DctGridEvents_DBErrorEvent e);
    
    public delegate void _DctGridEvents_PreSortEventHandler(object sender, _DctGridEvents_PreSortEvent e);
    
    public delegate void _DctGridEvents_ColumnSortedEventHandler(object sender, _DctGridEvents_ColumnSortedEvent e);
    
    public delegate void _DctGridEvents_HeaderDblClickEventHandler(object sender, _DctGridEvents_HeaderDblClickEvent e);
    
    public delegate void _DctGridEvents_RightClickEventHandler(object sender, _DctGridEvents_RightClickEvent e);
    
    public delegate void _DctGridEvents_EditCompleteEventHandler(object sender, _DctGridEvents_EditCompleteEvent e);
    
    public delegate void _DctGridEvents_DeletedEventHandler(object sender, _DctGridEvents_DeletedEvent e);
    
    /// <summary>
    /// Delegates are multicast, so several handlers can be combined on one event, and they are
    /// invoked in the order they were added.
    /// </summary>
    public delegate void _DctGridEvents_KeyDownEventHandler(object sender, _DctGridEvents_KeyDownEvent e);
    
    public delegate void _DctGridEvents_KeyPressEventHandler(object sender, _DctGridEvents_KeyPressEvent e);
    
    public delegate void _DctGridEvents_KeyUpEventHandler(object sender, _DctGridEvents_KeyUpEvent e);
    
    public delegate void _DctGridEvents_MouseDownEventHandler(object sender, _DctGridEvents_MouseDownEvent e);
    
    public delegate void _DctGridEvents_MouseMoveEventHandler(object sender, _DctGridEvents_MouseMoveEvent e);
    
    public delegate void _DctGridEvents_MouseUpEventHandler(object sender, _DctGridEvents_MouseUpEvent e);
    
    public delegate void _DctGridEvents_PrePrintEventHandler(object sender, _DctGridEvents_PrePrintEvent e);
    
    public delegate void _DctGridEvents_VirtAddItemEventHandler(object sender, _DctGridEvents_VirtAddItemEvent e);
    
    public delegate void _DctGridEvents_SetTipsEventHandler(object sender, _DctGridEvents_SetTipsEvent e);
    
    public delegate void _DctGridEvents_ColumnResizeEventHandler(object sender, _DctGridEvents_ColumnResizeEvent e);
    
    public delegate void _DctGridEvents_ComboItemSelectedEventHandler(object sender, _DctGridEvents_ComboItemSelectedEvent e);
    
    public delegate void _DctGridEvents_NullEntryEventHandler(object sender, _DctGridEvents_NullEntryEvent e);
    
    public delegate void _DctGridEvents_HeaderClickEventHandler(object sender, _DctGridEvents_HeaderClickEvent e);
}
