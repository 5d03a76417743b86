Partial Public Class Frm_Order_Register

    'Creates and lays out the controls that the order register's jobs use, and sets Me.Text, the
    'form name under which its invoices are posted to Summery_Report.BIN.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Group_Print = New System.Windows.Forms.GroupBox
        Me.print_invoice = New System.Windows.Forms.RadioButton
        Me.print_loading_slip = New System.Windows.Forms.RadioButton
        Me.ok = New System.Windows.Forms.Button
        Me.cmd_close = New System.Windows.Forms.Button
        Me.frame_values = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_search = New System.Windows.Forms.TextBox
        Me.Grid_values = New AxMSFlexGridLib.AxMSFlexGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Grid_Partys = New AxMSFlexGridLib.AxMSFlexGrid
        Me.frame_update = New System.Windows.Forms.GroupBox
        Me.Grid_Update = New AxMSFlexGridLib.AxMSFlexGrid
        Me.cmd_back = New System.Windows.Forms.Button
        Me.txt_grid = New System.Windows.Forms.TextBox
        Me.LBL_ORDER_REGISTER = New System.Windows.Forms.Label
        Me.Group2 = New System.Windows.Forms.GroupBox
        Me.CMd_add = New System.Windows.Forms.Button
        Me.CMD_Save = New System.Windows.Forms.Button
        Me.Cmd_Cancel = New System.Windows.Forms.Button
        Me.cmd_update = New System.Windows.Forms.Button
        Me.cmd_delete = New System.Windows.Forms.Button
        Me.cmd_print = New System.Windows.Forms.Button
        Me.cmd_item_creation = New System.Windows.Forms.Button
        Me.cmd_remove = New System.Windows.Forms.Button
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.Group1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_sno = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.msk_date = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.TXT_PONO = New System.Windows.Forms.TextBox
        Me.LBL_BILLTO = New System.Windows.Forms.Label
        Me.TXT_BILL_TO = New System.Windows.Forms.TextBox
        Me.LBL_SHIP_TO = New System.Windows.Forms.Label
        Me.TXT_SHIPTO = New System.Windows.Forms.TextBox
        Me.Grid1 = New AxMSFlexGridLib.AxMSFlexGrid
        Me.Label5 = New System.Windows.Forms.Label
        Me.tot_qty = New System.Windows.Forms.Label
        Me.chk_tax = New System.Windows.Forms.CheckBox
        Me.TXT_tAX = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txt_shipping = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_deposit = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tot_amount = New System.Windows.Forms.Label
        Me.PrintTextControl = New System.Drawing.Printing.PrintDocument
        Me.PreviewPrint = New System.Windows.Forms.PrintPreviewDialog
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.Group_Print.SuspendLayout()
        Me.frame_values.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.frame_update.SuspendLayout()
        Me.Group2.SuspendLayout()
        Me.Group1.SuspendLayout()
        CType(Me.Grid_values, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Partys, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Update, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Group_Print
        '
        Me.Group_Print.Controls.Add(Me.print_invoice)
        Me.Group_Print.Controls.Add(Me.print_loading_slip)
        Me.Group_Print.Controls.Add(Me.ok)
        Me.Group_Print.Controls.Add(Me.cmd_close)
        Me.Group_Print.Location = New System.Drawing.Point(290, 200)
        Me.Group_Print.Name = "Group_Print"
        Me.Group_Print.Size = New System.Drawing.Size(216, 116)
        Me.Group_Print.TabIndex = 0
        Me.Group_Print.Text = "Print"
        Me.Group_Print.Visible = False
        '
        'print_invoice
        '
        Me.print_invoice.Checked = True
        Me.print_invoice.Location = New System.Drawing.Point(12, 20)
        Me.print_invoice.Name = "print_invoice"
        Me.print_invoice.Size = New System.Drawing.Size(190, 22)
        Me.print_invoice.TabIndex = 0
        Me.print_invoice.Text = "Invoice"
        '
        'print_loading_slip
        '
        Me.print_loading_slip.Location = New System.Drawing.Point(12, 46)
        Me.print_loading_slip.Name = "print_loading_slip"
        Me.print_loading_slip.Size = New System.Drawing.Size(190, 22)
        Me.print_loading_slip.TabIndex = 1
        Me.print_loading_slip.Text = "Loading Slip"
        '
        'ok
        '
        Me.ok.Location = New System.Drawing.Point(12, 78)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(90, 26)
        Me.ok.TabIndex = 2
        Me.ok.Text = "&OK"
        '
        'cmd_close
        '
        Me.cmd_close.Location = New System.Drawing.Point(112, 78)
        Me.cmd_close.Name = "cmd_close"
        Me.cmd_close.Size = New System.Drawing.Size(90, 26)
        Me.cmd_close.TabIndex = 3
        Me.cmd_close.Text = "&Close"
        '
        'frame_values
        '
        Me.frame_values.Controls.Add(Me.Label4)
        Me.frame_values.Controls.Add(Me.txt_search)
        Me.frame_values.Controls.Add(Me.Grid_values)
        Me.frame_values.Location = New System.Drawing.Point(150, 158)
        Me.frame_values.Name = "frame_values"
        Me.frame_values.Size = New System.Drawing.Size(500, 274)
        Me.frame_values.TabIndex = 1
        Me.frame_values.Text = "Items"
        Me.frame_values.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Search"
        '
        'txt_search
        '
        Me.txt_search.Location = New System.Drawing.Point(70, 18)
        Me.txt_search.Name = "txt_search"
        Me.txt_search.Size = New System.Drawing.Size(200, 20)
        Me.txt_search.TabIndex = 1
        '
        'Grid_values
        '
        Me.Grid_values.Location = New System.Drawing.Point(8, 46)
        Me.Grid_values.Name = "Grid_values"
        Me.Grid_values.Size = New System.Drawing.Size(484, 220)
        Me.Grid_values.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Grid_Partys)
        Me.GroupBox1.Location = New System.Drawing.Point(150, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 274)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Text = "Parties"
        Me.GroupBox1.Visible = False
        '
        'Grid_Partys
        '
        Me.Grid_Partys.Location = New System.Drawing.Point(8, 18)
        Me.Grid_Partys.Name = "Grid_Partys"
        Me.Grid_Partys.Size = New System.Drawing.Size(484, 248)
        Me.Grid_Partys.TabIndex = 0
        '
        'frame_update
        '
        Me.frame_update.Controls.Add(Me.Grid_Update)
        Me.frame_update.Controls.Add(Me.cmd_back)
        Me.frame_update.Location = New System.Drawing.Point(5, 152)
        Me.frame_update.Name = "frame_update"
        Me.frame_update.Size = New System.Drawing.Size(790, 318)
        Me.frame_update.TabIndex = 3
        Me.frame_update.Text = "Saved Orders"
        Me.frame_update.Visible = False
        '
        'Grid_Update
        '
        Me.Grid_Update.Location = New System.Drawing.Point(8, 18)
        Me.Grid_Update.Name = "Grid_Update"
        Me.Grid_Update.Size = New System.Drawing.Size(774, 260)
        Me.Grid_Update.TabIndex = 0
        '
        'cmd_back
        '
        Me.cmd_back.Location = New System.Drawing.Point(698, 284)
        Me.cmd_back.Name = "cmd_back"
        Me.cmd_back.Size = New System.Drawing.Size(84, 26)
        Me.cmd_back.TabIndex = 1
        Me.cmd_back.Text = "&Back"
        '
        'txt_grid
        '
        Me.txt_grid.Location = New System.Drawing.Point(400, 420)
        Me.txt_grid.Name = "txt_grid"
        Me.txt_grid.Size = New System.Drawing.Size(100, 20)
        Me.txt_grid.TabIndex = 4
        Me.txt_grid.Visible = False
        '
        'LBL_ORDER_REGISTER
        '
        Me.LBL_ORDER_REGISTER.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LBL_ORDER_REGISTER.Location = New System.Drawing.Point(0, 0)
        Me.LBL_ORDER_REGISTER.Name = "LBL_ORDER_REGISTER"
        Me.LBL_ORDER_REGISTER.Size = New System.Drawing.Size(800, 28)
        Me.LBL_ORDER_REGISTER.TabIndex = 5
        Me.LBL_ORDER_REGISTER.Text = "Order Register"
        Me.LBL_ORDER_REGISTER.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Group2
        '
        Me.Group2.Controls.Add(Me.CMd_add)
        Me.Group2.Controls.Add(Me.CMD_Save)
        Me.Group2.Controls.Add(Me.Cmd_Cancel)
        Me.Group2.Controls.Add(Me.cmd_update)
        Me.Group2.Controls.Add(Me.cmd_delete)
        Me.Group2.Controls.Add(Me.cmd_print)
        Me.Group2.Controls.Add(Me.cmd_item_creation)
        Me.Group2.Controls.Add(Me.cmd_remove)
        Me.Group2.Controls.Add(Me.cmd_exit)
        Me.Group2.Location = New System.Drawing.Point(0, 28)
        Me.Group2.Name = "Group2"
        Me.Group2.Size = New System.Drawing.Size(800, 44)
        Me.Group2.TabIndex = 6
        '
        'CMd_add
        '
        Me.CMd_add.Location = New System.Drawing.Point(6, 12)
        Me.CMd_add.Name = "CMd_add"
        Me.CMd_add.Size = New System.Drawing.Size(84, 26)
        Me.CMd_add.TabIndex = 20
        Me.CMd_add.Text = "&Add"
        '
        'CMD_Save
        '
        Me.CMD_Save.Location = New System.Drawing.Point(93, 12)
        Me.CMD_Save.Name = "CMD_Save"
        Me.CMD_Save.Size = New System.Drawing.Size(84, 26)
        Me.CMD_Save.TabIndex = 21
        Me.CMD_Save.Text = "&Save"
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Location = New System.Drawing.Point(180, 12)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.Size = New System.Drawing.Size(84, 26)
        Me.Cmd_Cancel.TabIndex = 22
        Me.Cmd_Cancel.Text = "&Cancel"
        '
        'cmd_update
        '
        Me.cmd_update.Location = New System.Drawing.Point(267, 12)
        Me.cmd_update.Name = "cmd_update"
        Me.cmd_update.Size = New System.Drawing.Size(84, 26)
        Me.cmd_update.TabIndex = 23
        Me.cmd_update.Text = "&Open"
        '
        'cmd_delete
        '
        Me.cmd_delete.Location = New System.Drawing.Point(354, 12)
        Me.cmd_delete.Name = "cmd_delete"
        Me.cmd_delete.Size = New System.Drawing.Size(84, 26)
        Me.cmd_delete.TabIndex = 24
        Me.cmd_delete.Text = "&Delete"
        '
        'cmd_print
        '
        Me.cmd_print.Location = New System.Drawing.Point(441, 12)
        Me.cmd_print.Name = "cmd_print"
        Me.cmd_print.Size = New System.Drawing.Size(84, 26)
        Me.cmd_print.TabIndex = 25
        Me.cmd_print.Text = "&Print"
        '
        'cmd_item_creation
        '
        Me.cmd_item_creation.Location = New System.Drawing.Point(528, 12)
        Me.cmd_item_creation.Name = "cmd_item_creation"
        Me.cmd_item_creation.Size = New System.Drawing.Size(84, 26)
        Me.cmd_item_creation.TabIndex = 26
        Me.cmd_item_creation.Text = "&Item Master"
        '
        'cmd_remove
        '
        Me.cmd_remove.Location = New System.Drawing.Point(615, 12)
        Me.cmd_remove.Name = "cmd_remove"
        Me.cmd_remove.Size = New System.Drawing.Size(84, 26)
        Me.cmd_remove.TabIndex = 27
        Me.cmd_remove.Text = "&Remove Line"
        '
        'cmd_exit
        '
        Me.cmd_exit.Location = New System.Drawing.Point(702, 12)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(84, 26)
        Me.cmd_exit.TabIndex = 28
        Me.cmd_exit.Text = "E&xit"
        '
        'Group1
        '
        Me.Group1.Controls.Add(Me.Label3)
        Me.Group1.Controls.Add(Me.lbl_sno)
        Me.Group1.Controls.Add(Me.Label2)
        Me.Group1.Controls.Add(Me.msk_date)
        Me.Group1.Controls.Add(Me.Label1)
        Me.Group1.Controls.Add(Me.TXT_PONO)
        Me.Group1.Controls.Add(Me.LBL_BILLTO)
        Me.Group1.Controls.Add(Me.TXT_BILL_TO)
        Me.Group1.Controls.Add(Me.LBL_SHIP_TO)
        Me.Group1.Controls.Add(Me.TXT_SHIPTO)
        Me.Group1.Location = New System.Drawing.Point(0, 72)
        Me.Group1.Name = "Group1"
        Me.Group1.Size = New System.Drawing.Size(800, 80)
        Me.Group1.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 22)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Order No"
        '
        'lbl_sno
        '
        Me.lbl_sno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_sno.Location = New System.Drawing.Point(90, 16)
        Me.lbl_sno.Name = "lbl_sno"
        Me.lbl_sno.Size = New System.Drawing.Size(160, 22)
        Me.lbl_sno.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(270, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 22)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Date"
        '
        'msk_date
        '
        Me.msk_date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.msk_date.Location = New System.Drawing.Point(350, 16)
        Me.msk_date.Name = "msk_date"
        Me.msk_date.Size = New System.Drawing.Size(160, 22)
        Me.msk_date.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(530, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 22)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "PO No"
        '
        'TXT_PONO
        '
        Me.TXT_PONO.Location = New System.Drawing.Point(610, 16)
        Me.TXT_PONO.Name = "TXT_PONO"
        Me.TXT_PONO.Size = New System.Drawing.Size(160, 22)
        Me.TXT_PONO.TabIndex = 5
        '
        'LBL_BILLTO
        '
        Me.LBL_BILLTO.Location = New System.Drawing.Point(10, 46)
        Me.LBL_BILLTO.Name = "LBL_BILLTO"
        Me.LBL_BILLTO.Size = New System.Drawing.Size(76, 22)
        Me.LBL_BILLTO.TabIndex = 6
        Me.LBL_BILLTO.Text = "Bill To"
        '
        'TXT_BILL_TO
        '
        Me.TXT_BILL_TO.Location = New System.Drawing.Point(90, 46)
        Me.TXT_BILL_TO.Name = "TXT_BILL_TO"
        Me.TXT_BILL_TO.Size = New System.Drawing.Size(160, 22)
        Me.TXT_BILL_TO.TabIndex = 7
        '
        'LBL_SHIP_TO
        '
        Me.LBL_SHIP_TO.Location = New System.Drawing.Point(270, 46)
        Me.LBL_SHIP_TO.Name = "LBL_SHIP_TO"
        Me.LBL_SHIP_TO.Size = New System.Drawing.Size(76, 22)
        Me.LBL_SHIP_TO.TabIndex = 8
        Me.LBL_SHIP_TO.Text = "Ship To"
        '
        'TXT_SHIPTO
        '
        Me.TXT_SHIPTO.Location = New System.Drawing.Point(350, 46)
        Me.TXT_SHIPTO.Name = "TXT_SHIPTO"
        Me.TXT_SHIPTO.Size = New System.Drawing.Size(160, 22)
        Me.TXT_SHIPTO.TabIndex = 9
        '
        'Grid1
        '
        Me.Grid1.Location = New System.Drawing.Point(5, 158)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(790, 290)
        Me.Grid1.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 458)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 22)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Total Qty"
        '
        'tot_qty
        '
        Me.tot_qty.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tot_qty.Location = New System.Drawing.Point(84, 458)
        Me.tot_qty.Name = "tot_qty"
        Me.tot_qty.Size = New System.Drawing.Size(76, 22)
        Me.tot_qty.TabIndex = 12
        '
        'chk_tax
        '
        Me.chk_tax.Location = New System.Drawing.Point(163, 458)
        Me.chk_tax.Name = "chk_tax"
        Me.chk_tax.Size = New System.Drawing.Size(76, 22)
        Me.chk_tax.TabIndex = 13
        Me.chk_tax.Text = "Tax %"
        '
        'TXT_tAX
        '
        Me.TXT_tAX.Location = New System.Drawing.Point(242, 458)
        Me.TXT_tAX.Name = "TXT_tAX"
        Me.TXT_tAX.Size = New System.Drawing.Size(76, 22)
        Me.TXT_tAX.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(321, 458)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 22)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Shipping"
        '
        'txt_shipping
        '
        Me.txt_shipping.Location = New System.Drawing.Point(400, 458)
        Me.txt_shipping.Name = "txt_shipping"
        Me.txt_shipping.Size = New System.Drawing.Size(76, 22)
        Me.txt_shipping.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(479, 458)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 22)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Deposit"
        '
        'txt_deposit
        '
        Me.txt_deposit.Location = New System.Drawing.Point(558, 458)
        Me.txt_deposit.Name = "txt_deposit"
        Me.txt_deposit.Size = New System.Drawing.Size(76, 22)
        Me.txt_deposit.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(637, 458)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 22)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Total"
        '
        'tot_amount
        '
        Me.tot_amount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tot_amount.Location = New System.Drawing.Point(716, 458)
        Me.tot_amount.Name = "tot_amount"
        Me.tot_amount.Size = New System.Drawing.Size(76, 22)
        Me.tot_amount.TabIndex = 20
        '
        'PreviewPrint
        '
        Me.PreviewPrint.ClientSize = New System.Drawing.Size(700, 600)
        Me.PreviewPrint.Document = Me.PrintTextControl
        Me.PreviewPrint.Name = "PreviewPrint"
        '
        'ListView1
        '
        Me.ListView1.Name = "ListView1"
        '
        'Frm_Order_Register
        '
        Me.ClientSize = New System.Drawing.Size(800, 490)
        Me.Controls.Add(Me.Group_Print)
        Me.Controls.Add(Me.frame_values)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.frame_update)
        Me.Controls.Add(Me.txt_grid)
        Me.Controls.Add(Me.LBL_ORDER_REGISTER)
        Me.Controls.Add(Me.Group2)
        Me.Controls.Add(Me.Group1)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tot_qty)
        Me.Controls.Add(Me.chk_tax)
        Me.Controls.Add(Me.TXT_tAX)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txt_shipping)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txt_deposit)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tot_amount)
        Me.KeyPreview = True
        Me.Name = "Frm_Order_Register"
        Me.Text = "Order Register"
        Me.Group_Print.ResumeLayout(False)
        Me.frame_values.ResumeLayout(False)
        Me.frame_values.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.frame_update.ResumeLayout(False)
        Me.Group2.ResumeLayout(False)
        Me.Group1.ResumeLayout(False)
        Me.Group1.PerformLayout()
        CType(Me.Grid_values, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Partys, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Update, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
