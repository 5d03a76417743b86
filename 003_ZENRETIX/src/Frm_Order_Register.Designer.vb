Partial Public Class Frm_Order_Register

    'Creates and lays out the controls that the order register's jobs use, and sets Me.Text, the
    'form name under which its invoices are posted to Summery_Report.BIN.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LBL_ORDER_REGISTER = New Label
        Me.Group1 = New GroupBox
        Me.Group2 = New GroupBox
        Me.CMd_add = New Button
        Me.CMD_Save = New Button
        Me.Cmd_Cancel = New Button
        Me.cmd_update = New Button
        Me.cmd_delete = New Button
        Me.cmd_print = New Button
        Me.cmd_exit = New Button
        Me.cmd_item_creation = New Button
        Me.cmd_remove = New Button
        Me.Label3 = New Label
        Me.lbl_sno = New Label
        Me.Label2 = New Label
        Me.msk_date = New DateTimePicker
        Me.Label1 = New Label
        Me.TXT_PONO = New TextBox
        Me.LBL_BILLTO = New Label
        Me.TXT_BILL_TO = New TextBox
        Me.LBL_SHIP_TO = New Label
        Me.TXT_SHIPTO = New TextBox
        Me.Grid1 = New AxMSFlexGridLib.AxMSFlexGrid
        Me.txt_grid = New TextBox
        Me.Label5 = New Label
        Me.tot_qty = New Label
        Me.chk_tax = New CheckBox
        Me.TXT_tAX = New TextBox
        Me.Label13 = New Label
        Me.txt_shipping = New TextBox
        Me.Label15 = New Label
        Me.txt_deposit = New TextBox
        Me.Label8 = New Label
        Me.tot_amount = New Label
        Me.frame_values = New GroupBox
        Me.Label4 = New Label
        Me.txt_search = New TextBox
        Me.Grid_values = New AxMSFlexGridLib.AxMSFlexGrid
        Me.GroupBox1 = New GroupBox
        Me.Grid_Partys = New AxMSFlexGridLib.AxMSFlexGrid
        Me.frame_update = New GroupBox
        Me.Grid_Update = New AxMSFlexGridLib.AxMSFlexGrid
        Me.cmd_back = New Button
        Me.Group_Print = New GroupBox
        Me.print_invoice = New RadioButton
        Me.print_loading_slip = New RadioButton
        Me.ok = New Button
        Me.cmd_close = New Button
        Me.PrintTextControl = New System.Drawing.Printing.PrintDocument
        Me.PreviewPrint = New PrintPreviewDialog
        Me.ListView1 = New ListView
        Me.SuspendLayout()
        '
        'LBL_ORDER_REGISTER
        '
        Me.LBL_ORDER_REGISTER.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LBL_ORDER_REGISTER.Location = New System.Drawing.Point(0, 0)
        Me.LBL_ORDER_REGISTER.Size = New System.Drawing.Size(800, 28)
        Me.LBL_ORDER_REGISTER.Text = "Order Register"
        Me.LBL_ORDER_REGISTER.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Group2: the buttons
        '
        Dim Buttons() As Button = {Me.CMd_add, Me.CMD_Save, Me.Cmd_Cancel, Me.cmd_update, Me.cmd_delete, Me.cmd_print, Me.cmd_item_creation, Me.cmd_remove, Me.cmd_exit}
        Dim Captions() As String = {"&Add", "&Save", "&Cancel", "&Open", "&Delete", "&Print", "&Item Master", "&Remove Line", "E&xit"}
        For i As Integer = 0 To Buttons.Length - 1
            Buttons(i).Location = New System.Drawing.Point(6 + i * 87, 12)
            Buttons(i).Size = New System.Drawing.Size(84, 26)
            Buttons(i).Text = Captions(i)
            Buttons(i).TabIndex = 20 + i
            Me.Group2.Controls.Add(Buttons(i))
        Next
        Me.Group2.Location = New System.Drawing.Point(0, 28)
        Me.Group2.Size = New System.Drawing.Size(800, 44)
        '
        'Group1: the order's number, date, PO number and parties
        '
        Dim Fields() As Control = {Me.Label3, Me.lbl_sno, Me.Label2, Me.msk_date, Me.Label1, Me.TXT_PONO, Me.LBL_BILLTO, Me.TXT_BILL_TO, Me.LBL_SHIP_TO, Me.TXT_SHIPTO}
        Dim Texts() As String = {"Order No", "", "Date", "", "PO No", "", "Bill To", "", "Ship To", ""}
        For i As Integer = 0 To Fields.Length - 1
            Fields(i).Location = New System.Drawing.Point(10 + (i \ 2 Mod 3) * 260 + (i Mod 2) * 80, 16 + (i \ 6) * 30)
            Fields(i).Size = New System.Drawing.Size(If(i Mod 2 = 0, 76, 160), 22)
            If Texts(i) <> "" Then Fields(i).Text = Texts(i)
            Fields(i).TabIndex = i
            Me.Group1.Controls.Add(Fields(i))
        Next
        Me.lbl_sno.BorderStyle = BorderStyle.Fixed3D
        Me.msk_date.Format = DateTimePickerFormat.Short
        Me.Group1.Location = New System.Drawing.Point(0, 72)
        Me.Group1.Size = New System.Drawing.Size(800, 80)
        '
        'Grid1: the order's lines, with a blank entry row at the bottom
        '
        Me.Grid1.Location = New System.Drawing.Point(5, 158)
        Me.Grid1.Size = New System.Drawing.Size(790, 290)
        Me.Grid1.TabIndex = 10
        Me.txt_grid.Location = New System.Drawing.Point(400, 420)
        Me.txt_grid.Size = New System.Drawing.Size(100, 20)
        Me.txt_grid.Visible = False
        '
        'Totals
        '
        Dim Totals() As Control = {Me.Label5, Me.tot_qty, Me.chk_tax, Me.TXT_tAX, Me.Label13, Me.txt_shipping, Me.Label15, Me.txt_deposit, Me.Label8, Me.tot_amount}
        Dim Names() As String = {"Total Qty", "", "Tax %", "", "Shipping", "", "Deposit", "", "Total", ""}
        For i As Integer = 0 To Totals.Length - 1
            Totals(i).Location = New System.Drawing.Point(5 + i * 79, 458)
            Totals(i).Size = New System.Drawing.Size(76, 22)
            If Names(i) <> "" Then Totals(i).Text = Names(i)
            Totals(i).TabIndex = 11 + i
        Next
        Me.tot_qty.BorderStyle = BorderStyle.Fixed3D
        Me.tot_amount.BorderStyle = BorderStyle.Fixed3D
        '
        'frame_values: the item list to pick a line's item from
        '
        Me.Label4.Location = New System.Drawing.Point(8, 20)
        Me.Label4.Size = New System.Drawing.Size(60, 20)
        Me.Label4.Text = "Search"
        Me.txt_search.Location = New System.Drawing.Point(70, 18)
        Me.txt_search.Size = New System.Drawing.Size(200, 20)
        Me.Grid_values.Location = New System.Drawing.Point(8, 46)
        Me.Grid_values.Size = New System.Drawing.Size(484, 220)
        Me.frame_values.Controls.AddRange(New Control() {Me.Label4, Me.txt_search, Me.Grid_values})
        Me.frame_values.Location = New System.Drawing.Point(150, 158)
        Me.frame_values.Size = New System.Drawing.Size(500, 274)
        Me.frame_values.Text = "Items"
        Me.frame_values.Visible = False
        '
        'GroupBox1: the party list to pick the bill-to or ship-to party from
        '
        Me.Grid_Partys.Location = New System.Drawing.Point(8, 18)
        Me.Grid_Partys.Size = New System.Drawing.Size(484, 248)
        Me.GroupBox1.Controls.Add(Me.Grid_Partys)
        Me.GroupBox1.Location = New System.Drawing.Point(150, 158)
        Me.GroupBox1.Size = New System.Drawing.Size(500, 274)
        Me.GroupBox1.Text = "Parties"
        Me.GroupBox1.Visible = False
        '
        'frame_update: the saved orders, one to open
        '
        Me.Grid_Update.Location = New System.Drawing.Point(8, 18)
        Me.Grid_Update.Size = New System.Drawing.Size(774, 260)
        Me.cmd_back.Location = New System.Drawing.Point(698, 284)
        Me.cmd_back.Size = New System.Drawing.Size(84, 26)
        Me.cmd_back.Text = "&Back"
        Me.frame_update.Controls.AddRange(New Control() {Me.Grid_Update, Me.cmd_back})
        Me.frame_update.Location = New System.Drawing.Point(5, 152)
        Me.frame_update.Size = New System.Drawing.Size(790, 318)
        Me.frame_update.Text = "Saved Orders"
        Me.frame_update.Visible = False
        '
        'Group_Print: the print choices
        '
        Me.print_invoice.Location = New System.Drawing.Point(12, 20)
        Me.print_invoice.Size = New System.Drawing.Size(190, 22)
        Me.print_invoice.Text = "Invoice"
        Me.print_invoice.Checked = True
        Me.print_loading_slip.Location = New System.Drawing.Point(12, 46)
        Me.print_loading_slip.Size = New System.Drawing.Size(190, 22)
        Me.print_loading_slip.Text = "Loading Slip"
        Me.ok.Location = New System.Drawing.Point(12, 78)
        Me.ok.Size = New System.Drawing.Size(90, 26)
        Me.ok.Text = "&OK"
        Me.cmd_close.Location = New System.Drawing.Point(112, 78)
        Me.cmd_close.Size = New System.Drawing.Size(90, 26)
        Me.cmd_close.Text = "&Close"
        Me.Group_Print.Controls.AddRange(New Control() {Me.print_invoice, Me.print_loading_slip, Me.ok, Me.cmd_close})
        Me.Group_Print.Location = New System.Drawing.Point(290, 200)
        Me.Group_Print.Size = New System.Drawing.Size(216, 116)
        Me.Group_Print.Text = "Print"
        Me.Group_Print.Visible = False
        '
        'PreviewPrint
        '
        Me.PreviewPrint.ClientSize = New System.Drawing.Size(700, 600)
        Me.PreviewPrint.Document = Me.PrintTextControl
        '
        'Frm_Order_Register
        '
        Me.ClientSize = New System.Drawing.Size(800, 490)
        Me.Controls.AddRange(New Control() {Me.Group_Print, Me.frame_values, Me.GroupBox1, Me.frame_update, Me.txt_grid, Me.LBL_ORDER_REGISTER, Me.Group2, Me.Group1, Me.Grid1})
        Me.Controls.AddRange(Totals)
        Me.KeyPreview = True
        Me.Name = "Frm_Order_Register"
        Me.Text = "Order Register"
        Me.ResumeLayout(False)

    End Sub
End Class
