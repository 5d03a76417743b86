Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

'The order register's jobs: a new order, its parties and lines, totals, save, open, delete and
'the print choices (the printing itself is in Frm_Order_Register.ChargesAndInvoice.vb and .PrintPage.vb).
Partial Public Class Frm_Order_Register
    ''' <summary>
    ''' Holds the text box that the party list fills. Show_Parties sets it, and Pick_Party reads it.
    ''' </summary>
    Dim Party_Target As TextBox

    ''' <summary>
    ''' Replaces the whole file with MyContacts_New. Callers fill that list first, through
    ''' DELETE_PROCE plus any lines to keep.
    ''' </summary>
    Private Sub Write_Orders()
        Dim fs As FileStream = File.Create(str_path & "\Order_Master.BIN")
        Call New BinaryFormatter().Serialize(fs, MyContacts_New)
        fs.Close()
    End Sub

    Private Sub Frm_Order_Register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CS As New Frm_company_creation.Struct_Company_Creation
        Dim fs As FileStream = File.OpenRead(str_path & "\Company_Config.BIN")
        ' An empty config file leaves CS at its default values, and Val_Tax takes the default as
        ' well.
        If fs.Length > 0 Then CS = New BinaryFormatter With {.Binder = New Config_Binder}.Deserialize(fs)
        fs.Close()
        ' This percent is what ticking chk_tax puts in the tax box.
        Val_Tax = CS.Config_Valuetax
        Set_Columns(Grid1, New String() {"S No", "Item Code", "Item Name", "Qty", "Rate", "Amount"}, New Integer() {700, 2000, 4200, 1300, 1500, 1800})
        Set_Columns(Grid_values, New String() {"Item Code", "Item Name", "Price"}, New Integer() {1800, 3900, 1300})
        Set_Columns(Grid_Partys, New String() {"Party Code", "Party Name", "Address"}, New Integer() {1600, 2600, 2800})
        Set_Columns(Grid_Update, New String() {"Order No", "Date", "Bill To", "PO No", "Amount", "Status"}, New Integer() {1200, 1600, 2400, 2000, 2000, 2000})
        ' Opens the form on a blank order with the next number.
        New_Order()
    End Sub

    'Clears the form for the next order number (the highest in Order_Master.BIN + 1).
    Private Sub New_Order()
        Dim Last As Integer
        ' Last starts at 0, so an empty register gives order 1. With orders 1, 2 and 5 on file,
        ' the next is 6.
        For Each Line As Contact_Master In Read_File("Order_Master.BIN")
            If Line.s_no > Last Then Last = Line.s_no
        Next
        lbl_sno.Text = Last + 1
        msk_date.Value = Today
        TXT_PONO.Text = ""
        TXT_BILL_TO.Text = ""
        TXT_SHIPTO.Text = ""
        chk_tax.Checked = False
        TXT_tAX.Text = ""
        txt_shipping.Text = ""
        txt_deposit.Text = ""
        ' Setting Rows to 1 then 2 clears every line and leaves one blank row. Throughout the
        ' form, row 0 is the header, rows 1 to Rows-2 are lines, and the last row is the entry
        ' row.
        Grid1.Rows = 1
        Grid1.Rows = 2
        Hide_Lists()
        show_total_amount()
    End Sub

    Private Sub Hide_Lists()
        frame_values.Visible = False
        GroupBox1.Visible = False
        frame_update.Visible = False
        Group_Print.Visible = False
        txt_grid.Visible = False
    End Sub

    'Sum of the lines' quantities, and of their amounts with the tax percent while ticked, plus
    'shipping, less deposit.
    Public Sub show_total_amount()
        Dim Qty, Total As Double
        ' Stops at Rows-2 so the blank entry row is skipped.
        For i As Integer = 1 To Grid1.Rows - 2
            Qty += Val(Grid1.get_TextMatrix(i, 3))
            Total += Val(Grid1.get_TextMatrix(i, 5))
        Next
        ' Tax applies to the line amounts only, then shipping is added and deposit taken off. For
        ' example, lines of 100 and 50 with 10% tax, shipping 20 and deposit 30 give 150 + 15 + 20
        ' - 30 = 155.00.
        If chk_tax.Checked Then Total += Total * Val(TXT_tAX.Text) / 100
        Total += Val(txt_shipping.Text) - Val(txt_deposit.Text)
        tot_qty.Text = Qty
        tot_amount.Text = Format(Total, "0.00")
    End Sub

    'Leaves in MyContacts_New every line of Order_Master.BIN but this order's, for the caller to
    'write back.
    Public Function DELETE_PROCE() As Boolean
        On Error GoTo Err_Read
        ' Starts a new list on every call. On a read error the code jumps to Err_Read and returns
        ' False, and callers then stop without writing.
        MyContacts_New = New ArrayList
        For Each Line As Contact_Master In Read_File("Order_Master.BIN")
            ' Matches on s_no alone, so every line of this order number is left out.
            If Line.s_no <> Val(lbl_sno.Text) Then MyContacts_New.Add(Line)
        Next
        Return True
Err_Read:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Order Register")
        Return False
    End Function

    Private Function Order_Ready() As Boolean
        ' Trim makes a party field of only spaces count as empty.
        If Trim(TXT_BILL_TO.Text) = "" Then
            MsgBox("Please enter the Bill To party.", MsgBoxStyle.Exclamation, "Order Register")
            TXT_BILL_TO.Focus()
            Return False
        End If
        ' Fewer than 3 rows means only the header and the blank entry row are present.
        If Grid1.Rows < 3 Then
            MsgBox("Please enter at least one item.", MsgBoxStyle.Exclamation, "Order Register")
            Grid1.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub CMD_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Save.Click
        If Not Order_Ready() Then Exit Sub
        Dim Invoice As Integer
        ' Keeps the invoice number the order already has, so re-saving an invoiced order does not
        ' clear it. A new order keeps 0.
        For Each Line As Contact_Master In Read_File("Order_Master.BIN")
            If Line.s_no = Val(lbl_sno.Text) Then Invoice = Line.Invoice
        Next
        ' Removing the old copy first makes a save replace the order rather than duplicate its
        ' lines.
        If DELETE_PROCE() = False Then Exit Sub
        For i As Integer = 1 To Grid1.Rows - 2
            Dim Line As New Contact_Master
            Line.s_no = Val(lbl_sno.Text)
            Line.dated = msk_date.Value.Date
            Line.Po_No = TXT_PONO.Text
            Line.Bill_Party = TXT_BILL_TO.Text
            Line.Ship_Party = TXT_SHIPTO.Text
            Line.Bill_Address = Str_Billing_Address
            Line.Ship_Address = Str_Shiping_Address
            ' Col_No follows the line's current position in the grid.
            Line.Col_No = i
            Line.Item_Code = Grid1.get_TextMatrix(i, 1)
            Line.Item_Name = Grid1.get_TextMatrix(i, 2)
            Line.Qty = Val(Grid1.get_TextMatrix(i, 3))
            Line.Rate = Val(Grid1.get_TextMatrix(i, 4))
            Line.Amount = Val(Grid1.get_TextMatrix(i, 5))
            Line.Invoice = Invoice
            Line.Shipping = Val(txt_shipping.Text)
            Line.Deposit = Val(txt_deposit.Text)
            ' An unticked box stores 0, and Open_Order reads 0 back as unticked.
            Line.tax_value = IIf(chk_tax.Checked, Val(TXT_tAX.Text), 0)
            MyContacts_New.Add(Line)
        Next
        Write_Orders()
        MsgBox("Order " & lbl_sno.Text & " is saved.", MsgBoxStyle.Information, "Order Register")
    End Sub

    ''' <summary>
    ''' Cancel shares this handler, so it also drops unsaved changes and moves to the next number.
    ''' </summary>
    Private Sub CMd_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMd_add.Click, Cmd_Cancel.Click
        New_Order()
        TXT_BILL_TO.Focus()
    End Sub

    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub

    Private Sub cmd_item_creation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_item_creation.Click
        Frm_Item_Creation.Show()
    End Sub

    Private Sub Frm_Order_Register_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode <> Keys.Escape Then Exit Sub
        ' The first Escape closes any open panel. Only when none is open does it ask to exit.
        If frame_values.Visible Or GroupBox1.Visible Or frame_update.Visible Or Group_Print.Visible Or txt_grid.Visible Then
            Hide_Lists()
        ElseIf MsgBox("Do You Want To Exit ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Order Register") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

#Region "Parties"
    Private Sub TXT_BILL_TO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_BILL_TO.TextChanged
        ' Takes print_address as the billing address when CHECK_PARTY returns True, and a blank
        ' address otherwise.
        Str_Billing_Address = IIf(CHECK_PARTY(TXT_BILL_TO.Text), print_address, "")
    End Sub

    Private Sub TXT_SHIPTO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_SHIPTO.TextChanged
        Str_Shiping_Address = IIf(CHECK_PARTY(TXT_SHIPTO.Text), print_address, "")
    End Sub

    'Enter on a known party code moves on; on another, or a double-click, opens the party list.
    Private Sub Party_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_BILL_TO.KeyDown, TXT_SHIPTO.KeyDown, TXT_PONO.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' The PO number box shares this handler but always just moves on.
        If sender Is TXT_PONO OrElse CHECK_PARTY(CType(sender, TextBox).Text) Then SendKeys.Send("{TAB}") Else Show_Parties(sender)
    End Sub

    Private Sub Party_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_BILL_TO.DoubleClick, TXT_SHIPTO.DoubleClick
        Show_Parties(sender)
    End Sub

    Private Sub Show_Parties(ByVal Target As TextBox)
        Party_Target = Target
        ' Clears the list down to its header row before the parties are appended.
        Grid_Partys.Rows = 1
        For Each Party As frm_part_create.Contact In Read_File("Party_Creation.BIN")
            Grid_Partys.Rows = Grid_Partys.Rows + 1
            Grid_Partys.set_TextMatrix(Grid_Partys.Rows - 1, 0, Party.Party_Code)
            Grid_Partys.set_TextMatrix(Grid_Partys.Rows - 1, 1, Party.Party_Name)
            Grid_Partys.set_TextMatrix(Grid_Partys.Rows - 1, 2, Party.Address & "," & Party.City)
        Next
        GroupBox1.Visible = True
        GroupBox1.BringToFront()
        Grid_Partys.Focus()
    End Sub

    Private Sub Pick_Party()
        ' Row 0 is the header, so nothing is picked from it.
        If Grid_Partys.Row < 1 Then Exit Sub
        ' Setting Text raises the box's TextChanged handler, which sets the matching address.
        Party_Target.Text = Grid_Partys.get_TextMatrix(Grid_Partys.Row, 0)
        GroupBox1.Visible = False
        Party_Target.Focus()
    End Sub

    Private Sub Grid_Partys_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid_Partys.DblClick
        Pick_Party()
    End Sub

    Private Sub Grid_Partys_KeyDownEvent(ByVal sender As Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_KeyDownEvent) Handles Grid_Partys.KeyDownEvent
        If e.keyCode = Keys.Enter Then Pick_Party()
    End Sub
#End Region

#Region "Lines"
    'Enter or a double-click on the blank entry row opens the item list.
    Private Sub Grid1_KeyDownEvent(ByVal sender As Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_KeyDownEvent) Handles Grid1.KeyDownEvent
        If e.keyCode = Keys.Enter Then Show_Items()
    End Sub

    Private Sub Grid1_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid1.DblClick
        Show_Items()
    End Sub

    Private Sub Show_Items()
        ' Only the blank entry row opens the list, so existing lines are never overwritten from
        ' it.
        If Grid1.Row <> Grid1.Rows - 1 Then Exit Sub
        txt_search.Text = ""
        Fill_Items()
        frame_values.Visible = True
        frame_values.BringToFront()
        txt_search.Focus()
    End Sub

    'The items whose code or name starts with the search text.
    Private Sub Fill_Items()
        Grid_values.Rows = 1
        For Each Item As Frm_Item_Creation.Contact In Read_File("Item_Creation.BIN")
            ' InStr returning 1 means a case-insensitive match at the start: "BO" matches "Bolt"
            ' and "bo-12" but not "Elbow". An empty search lists every item.
            If InStr(Item.Code, txt_search.Text, CompareMethod.Text) = 1 Or InStr(Item.Item_Name, txt_search.Text, CompareMethod.Text) = 1 Or txt_search.Text = "" Then
                Grid_values.Rows = Grid_values.Rows + 1
                Grid_values.set_TextMatrix(Grid_values.Rows - 1, 0, Item.Code)
                Grid_values.set_TextMatrix(Grid_values.Rows - 1, 1, Item.Item_Name)
                Grid_values.set_TextMatrix(Grid_values.Rows - 1, 2, Item.Price)
            End If
        Next
        ' Selects the first match so Enter in the search box picks it.
        If Grid_values.Rows > 1 Then Grid_values.Row = 1
    End Sub

    Private Sub txt_search_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_search.TextChanged
        Fill_Items()
    End Sub

    Private Sub txt_search_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_search.KeyDown
        If e.KeyCode = Keys.Enter Then Pick_Item()
        ' Down moves from the search box into the list.
        If e.KeyCode = Keys.Down Then Grid_values.Focus()
    End Sub

    Private Sub Grid_values_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid_values.DblClick
        Pick_Item()
    End Sub

    Private Sub Grid_values_KeyDownEvent(ByVal sender As Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_KeyDownEvent) Handles Grid_values.KeyDownEvent
        If e.keyCode = Keys.Enter Then Pick_Item()
    End Sub

    'Puts the chosen item's code, name and price (as rate) in the entry row and asks its quantity.
    Private Sub Pick_Item()
        If Grid_values.Row < 1 Then Exit Sub
        ' The entry row is always the last row.
        Dim Entry As Integer = Grid1.Rows - 1
        Grid1.set_TextMatrix(Entry, 1, Grid_values.get_TextMatrix(Grid_values.Row, 0))
        Grid1.set_TextMatrix(Entry, 2, Grid_values.get_TextMatrix(Grid_values.Row, 1))
        ' The item's price goes into column 4, the Rate column.
        Grid1.set_TextMatrix(Entry, 4, Grid_values.get_TextMatrix(Grid_values.Row, 2))
        frame_values.Visible = False
        txt_grid.Text = ""
        txt_grid.Visible = True
        txt_grid.BringToFront()
        txt_grid.Focus()
    End Sub

    Private Sub txt_grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_grid.KeyPress
        numericTextboxKeyPress(sender, e)
    End Sub

    'Enter on a quantity completes the line (amount = qty x rate) and opens a new entry row.
    Private Sub txt_grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_grid.KeyDown
        ' A key other than Enter, or a blank or zero quantity, leaves the quantity box open.
        If e.KeyCode <> Keys.Enter Or Val(txt_grid.Text) <= 0 Then Exit Sub
        Dim Entry As Integer = Grid1.Rows - 1
        ' The S No is the row index, so the first line is 1.
        Grid1.set_TextMatrix(Entry, 0, Entry)
        Grid1.set_TextMatrix(Entry, 3, Val(txt_grid.Text))
        ' For example, qty 3 at rate 12.5 gives 37.50.
        Grid1.set_TextMatrix(Entry, 5, Format(Val(txt_grid.Text) * Val(Grid1.get_TextMatrix(Entry, 4)), "0.00"))
        ' Adds a fresh blank entry row, keeping the grid's layout of lines above one entry row.
        Grid1.Rows = Grid1.Rows + 1
        Grid1.Row = Grid1.Rows - 1
        txt_grid.Visible = False
        show_total_amount()
        Grid1.Focus()
    End Sub
#End Region

#Region "Open, delete, print"
    'Lists the saved orders, one row an order.
    Private Sub cmd_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_update.Click
        Grid_Update.Rows = 1
        For Each Line As Contact_Master In Read_File("Order_Master.BIN")
            Dim Row As Integer = 1
            ' Looks for a row already holding this order number, scanning from row 1.
            While Row < Grid_Update.Rows AndAlso Val(Grid_Update.get_TextMatrix(Row, 0)) <> Line.s_no
                Row += 1
            End While
            ' An order not listed yet gets a new row, with its header fields taken from its first
            ' line.
            If Row = Grid_Update.Rows Then
                Grid_Update.Rows = Row + 1
                Grid_Update.set_TextMatrix(Row, 0, Line.s_no)
                Grid_Update.set_TextMatrix(Row, 1, Line.dated.ToShortDateString())
                Grid_Update.set_TextMatrix(Row, 2, Line.Bill_Party)
                Grid_Update.set_TextMatrix(Row, 3, Line.Po_No)
                Grid_Update.set_TextMatrix(Row, 5, IIf(Line.Invoice = 0, "Not Delivered", "Invoice " & Line.Invoice))
            End If
            ' Adds each line's amount to the order's row. Lines of 100 and 50.25 give 150.25.
            Grid_Update.set_TextMatrix(Row, 4, Format(Val(Grid_Update.get_TextMatrix(Row, 4)) + Line.Amount, "0.00"))
        Next
        If Grid_Update.Rows = 1 Then
            MsgBox("No Records Found.", MsgBoxStyle.Exclamation, "Order Register")
            Exit Sub
        End If
        Grid_Update.Row = 1
        frame_update.Visible = True
        frame_update.BringToFront()
        Grid_Update.Focus()
    End Sub

    Private Sub Open_Order()
        ' Val of the header text "Order No" is 0, so choosing the header row does nothing.
        Dim Order_No As Integer = Val(Grid_Update.get_TextMatrix(Grid_Update.Row, 0))
        If Order_No = 0 Then Exit Sub
        ' Resets every field first, then the order number is overwritten with the chosen one.
        New_Order()
        lbl_sno.Text = Order_No
        ' Removes the entry row New_Order added so the lines start at row 1. It is added back
        ' after the loop.
        Grid1.Rows = 1
        For Each Line As Contact_Master In Read_File("Order_Master.BIN")
            If Line.s_no = Order_No Then
                msk_date.Value = Line.dated
                TXT_PONO.Text = Line.Po_No
                TXT_BILL_TO.Text = Line.Bill_Party
                TXT_SHIPTO.Text = Line.Ship_Party
                ' Every line repeats these header fields, so the values from the last matching
                ' line remain.
                txt_shipping.Text = Line.Shipping
                txt_deposit.Text = Line.Deposit
                ' Set before the text, so the stored percent replaces the Val_Tax that ticking the
                ' box puts in.
                chk_tax.Checked = Line.tax_value <> 0
                TXT_tAX.Text = Line.tax_value
                Grid1.Rows = Grid1.Rows + 1
                Dim Row As Integer = Grid1.Rows - 1
                Grid1.set_TextMatrix(Row, 0, Row)
                Grid1.set_TextMatrix(Row, 1, Line.Item_Code)
                Grid1.set_TextMatrix(Row, 2, Line.Item_Name)
                Grid1.set_TextMatrix(Row, 3, Line.Qty)
                Grid1.set_TextMatrix(Row, 4, Line.Rate)
                Grid1.set_TextMatrix(Row, 5, Format(Line.Amount, "0.00"))
            End If
        Next
        ' Restores the blank entry row below the loaded lines.
        Grid1.Rows = Grid1.Rows + 1
        frame_update.Visible = False
        show_total_amount()
        Grid1.Focus()
    End Sub

    Private Sub Grid_Update_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid_Update.DblClick
        Open_Order()
    End Sub

    Private Sub Grid_Update_KeyDownEvent(ByVal sender As Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_KeyDownEvent) Handles Grid_Update.KeyDownEvent
        If e.keyCode = Keys.Enter Then Open_Order()
    End Sub

    Private Sub cmd_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_back.Click
        frame_update.Visible = False
    End Sub

    'Takes the order's lines out of Order_Master.BIN and its postings out of Summery_Report.BIN.
    Private Sub cmd_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_delete.Click
        If MsgBox("Are You Sure want to Delete ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Order Register") = MsgBoxResult.No Then Exit Sub
        ' If the lines cannot be read, neither file is changed.
        If DELETE_PROCE() = False Then Exit Sub
        Write_Orders()
        ' Runs only after the order's lines are written out, then the form moves to a new order.
        Delete_SUMMERY_Report(Val(lbl_sno.Text), Me.Text)
        New_Order()
    End Sub

    Private Sub cmd_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_print.Click
        ' Printing needs the same party and at-least-one-line checks as saving.
        If Not Order_Ready() Then Exit Sub
        Group_Print.Visible = True
        Group_Print.BringToFront()
        ok.Focus()
    End Sub
#End Region
End Class
