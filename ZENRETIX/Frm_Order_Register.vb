' Windows Forms designer half of an order register form. It declares the form's controls as
' WithEvents fields, including flex grids, print and dialog components and date pickers, alongside
' form-level state fields for counters, totals, addresses and print layout. The constructor runs
' InitializeComponent, and Dispose releases the designer's component container before handing off
' to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class Frm_Order_Register
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Construction does nothing beyond InitializeComponent, so any other setup the form needs has
    ''' to happen in that call or later.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only when disposing is True, meaning an explicit Dispose call
        ' rather than finalization; the Nothing check covers a form whose components container was
        ' never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the underlying Form releases its own resources even
        ' when there is no container to dispose.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind through Handles clauses; assigning a new control to one of
    ''' these fields moves those handlers onto the new instance.
    ''' </summary>
    Friend WithEvents LBL_ORDER_REGISTER As Label
    Friend WithEvents Group1 As GroupBox
    Friend WithEvents Group2 As GroupBox
    Friend WithEvents cmd_exit As Button
    Friend WithEvents cmd_print As Button
    Friend WithEvents cmd_delete As Button
    Friend WithEvents cmd_update As Button
    Friend WithEvents Cmd_Cancel As Button
    Friend WithEvents CMD_Save As Button
    Friend WithEvents CMd_add As Button
    Friend WithEvents cmd_item_creation As Button
    Friend WithEvents cmd_remove As Button
    Friend WithEvents TXT_BILL_TO As TextBox
    Friend WithEvents TXT_SHIPTO As TextBox
    Friend WithEvents LBL_BILLTO As Label
    Friend WithEvents LBL_SHIP_TO As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TXT_PONO As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lbl_sno As Label
    Friend WithEvents txt_grid As TextBox
    Friend WithEvents frame_values As GroupBox
    Friend WithEvents txt_search As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents LBL_MESSAGE As Label
    Friend WithEvents lbl_error As Label
    Friend WithEvents Grid_values As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents txt_amount As TextBox
    Friend WithEvents tot_qty As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents tot_amount As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Grid_Partys As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents frame_update As GroupBox
    Friend WithEvents cmd_back As Button
    Friend WithEvents frame_show As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Grid_Update As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents GO_BACK As Button
    Friend WithEvents Grid1 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents SetupPage As PageSetupDialog
    Friend WithEvents PrintTextControl As System.Drawing.Printing.PrintDocument
    Friend WithEvents FontPick As FontDialog
    Friend WithEvents GetGraphic As OpenFileDialog
    Friend WithEvents PrintWin As PrintDialog
    Friend WithEvents PrintGraphicControl As System.Drawing.Printing.PrintDocument
    Friend WithEvents PreviewPrint As PrintPreviewDialog
    Friend WithEvents Label14 As Label
    Friend WithEvents TXT_tAX As TextBox
    Friend WithEvents chk_tax As CheckBox
    Friend WithEvents txt_deposit As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txt_shipping As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents print_loading_slip As RadioButton
    Friend WithEvents print_invoice As RadioButton
    Friend WithEvents Group_Print As GroupBox
    Friend WithEvents cmd_close As Button
    Friend WithEvents ok As Button
    Friend WithEvents msk_date As DateTimePicker
    Friend WithEvents MaskedTextBox2 As DateTimePicker
    Friend WithEvents MaskedTextBox1 As DateTimePicker
    Friend WithEvents S_No As ColumnHeader
    Friend WithEvents item_name As ColumnHeader
    Friend WithEvents Amount As ColumnHeader

    ''' <summary>
    ''' Explicitly set to False, which is also the Boolean default.
    ''' </summary>
    Private nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Each form instance gets its own pair of ArrayLists at construction; their elements are
    ''' untyped Object values.
    ''' </summary>
    Dim MyContacts_New As New ArrayList()
    Dim MyContacts_Deatils As New ArrayList()

    ''' <summary>
    ''' Class-level Dim fields are Private and, like every Integer here, start at zero.
    ''' </summary>
    Dim currentContact, currentContact_Details As Integer
    Private Sr_no As Integer
    ''' <summary>
    ''' Double fields start at 0.0, so the totals start from zero on a new form.
    ''' </summary>
    Dim tot_quatity, total_amount As Double
    Private Adding As Boolean
    Dim ctr As Integer
    Dim int_search, int_col As Integer
    ''' <summary>
    ''' String fields start as Nothing rather than as empty strings until assigned.
    ''' </summary>
    Dim Str_Billing_Address As String
    Dim Str_Shiping_Address As String
    Dim Stream As String
    Dim max_no As Integer
    ''' <summary>
    ''' An unassigned Date holds midnight on 1 January 0001.
    ''' </summary>
    Dim date1 As Date
    Dim Val_Tax As Double
    Dim Opening_Balance, Credit_Lmt As Double
    ''' <summary>
    ''' These twelve position and width integers, like xn, wn and Y below, start at zero.
    ''' </summary>
    Dim X1, X2, X3, X4, X5, X6 As Integer
    Dim W1, W2, W3, w4, w5, w6 As Integer
    Dim xn, wn As Integer
    Dim Y As Integer
    Dim itm As Integer
    Dim status As String
    Dim Print_partyname As String
    Dim str_title As String
    ''' <summary>
    ''' Starts as False until assigned.
    ''' </summary>
    Dim show_tax As Boolean
    Dim invoice_note As String
End Class
