''' <summary>
''' Drives the order register through its own controls the way a user would, seeding parties and
''' items with Seed_Masters, entering orders with Enter_Order, then checking the saved, invoiced and
''' reported results by reading the company's BIN files back through Lines_Of and Read_File. Each
''' test runs inside Ui.Run with a throwaway TestCompany, and most also capture message boxes in
''' Dialogs so their texts can be asserted. Every entry starts by clicking add on the form fetched
''' from Program.Forms. Seed_Config and Foreign_Record plant a configuration file holding a type the
''' configuration reader is expected to refuse.
''' </summary>
Public Class OrderTests

    ' An order entered as a user does: the bill-to party, then each item picked from the item list
    ' (narrowed by its code) with its quantity.
    Private Shared Function Enter_Order(ByVal party As String, ByVal po As String, ByVal ParamArray lines() As String) As Frm_Order_Register
        Dim f As Frm_Order_Register = Program.Forms.Frm_Order_Register
        f.Show()
        f.CMd_add.PerformClick()
        f.TXT_BILL_TO.Text = party
        f.TXT_SHIPTO.Text = party
        f.TXT_PONO.Text = po
        ' Lines come in pairs: an item code (or text that narrows the item list) followed by its
        ' quantity, so the loop steps by two and reads lines(i + 1) as the quantity.
        For i As Integer = 0 To lines.Length - 1 Step 2
            ' Each new line is entered on the grid's last row. Enter there opens the item search,
            ' Enter in the search box takes the narrowed item, and Enter in the grid editor
            ' commits the quantity.
            f.Grid1.Row = f.Grid1.Rows - 1
            Press(f.Grid1, Keys.Enter)
            f.txt_search.Text = lines(i)
            Press(f.txt_search, Keys.Enter)
            f.txt_grid.Text = lines(i + 1)
            Press(f.txt_grid, Keys.Enter)
        Next
        Return f
    End Function

    ''' <summary>
    ''' Both parties get the same credit limit, so one argument decides whether an invoice fits. The
    ''' prices 10 and 2.5 make every expected amount in these tests an exact cent value.
    ''' </summary>
    Private Shared Sub Seed_Masters(ByVal credit As Double)
        Seed("Party_Creation.BIN", Party("P1", "Acme", credit), Party("P2", "Bolt", credit))
        Seed("Item_Creation.BIN", Item(1, "I1", "Shirt", 10), Item(2, "I2", "Cap", 2.5))
    End Sub

    ''' <summary>
    ''' Replaces the company configuration file with any given object, written with BinaryFormatter,
    ''' so a test can plant a record of a type the configuration reader should not accept.
    ''' </summary>
    Private Shared Sub Seed_Config(ByVal record As Object)
        Using fs As IO.FileStream = IO.File.Create(str_path & "\Company_Config.BIN")
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(fs, record)
        End Using
    End Sub

    ' A type that has no place in Company_Config.BIN; Made tells whether a reader built one.
    <Serializable()> Public Class Foreign_Record
        Implements Runtime.Serialization.ISerializable
        ''' <summary>
        ''' Shared, so it keeps its value for the whole test run; only the deserialization
        ''' constructor below sets it.
        ''' </summary>
        Public Shared Made As Boolean

        Public Sub New()
        End Sub

        ''' <summary>
        ''' BinaryFormatter calls this constructor when it rebuilds an ISerializable object, so
        ''' reaching it means a reader got as far as building the foreign record.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            Made = True
        End Sub

        ''' <summary>
        ''' Writes no data; only the type itself needs to reach the stream.
        ''' </summary>
        Public Sub GetObjectData(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext) Implements Runtime.Serialization.ISerializable.GetObjectData
        End Sub
    End Class

    ''' <summary>
    ''' Order_Master.BIN holds one entry per order line, so this returns every line whose s_no is
    ''' the given order number, in file order. An unknown number gives an empty list.
    ''' </summary>
    Private Shared Function Lines_Of(ByVal order As Integer) As List(Of Frm_Order_Register.Contact_Master)
        Return Read_File("Order_Master.BIN").Cast(Of Frm_Order_Register.Contact_Master)().Where(Function(l) l.s_no = order).ToList()
    End Function

    <Fact>
    Public Sub An_order_of_two_lines_is_saved_reopened_and_deleted_keeping_the_other_orders()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Seed_Masters(1000)
                       ' "ca" is not a full code; the asserts show the search resolves it to Cap,
                       ' whose 4 units at 2.5 give 10.00 on row 2.
                       Dim f As Frm_Order_Register = Enter_Order("P1", "PO-1", "I1", "3", "ca", "4")
                       ' The first order in an empty company gets serial 1.
                       Assert.Equal("1", f.lbl_sno.Text)
                       Assert.Equal("Cap", f.Grid1.get_TextMatrix(2, 2))
                       Assert.Equal("10.00", f.Grid1.get_TextMatrix(2, 5))
                       f.CMD_Save.PerformClick()
                       ' A second order, for P2, is saved so the later delete can be shown to
                       ' leave other orders' lines alone.
                       Enter_Order("P2", "PO-2", "I2", "1").CMD_Save.PerformClick()
                       Dim first As List(Of Frm_Order_Register.Contact_Master) = Lines_Of(1)
                       Assert.Equal(2, first.Count)
                       ' Invoice 0 marks a line that was saved without printing; the invoice test
                       ' shows printing sets it to 1.
                       Assert.Equal(0, first(0).Invoice)
                       Assert.StartsWith("5 Mill Road,Leeds", first(0).Bill_Address)

                       ' Clicking add before opening the update list means the values checked next
                       ' must come back from the saved order.
                       f.CMd_add.PerformClick()
                       f.cmd_update.PerformClick()
                       ' One header row plus the two saved orders.
                       Assert.Equal(3, f.Grid_Update.Rows)
                       f.Grid_Update.Row = 1
                       ' Double-clicking row 1 of the update list loads order 1.
                       DoubleClick(f.Grid_Update)
                       Assert.Equal("1", f.lbl_sno.Text)
                       Assert.Equal("P1", f.TXT_BILL_TO.Text)
                       Assert.Equal("PO-1", f.TXT_PONO.Text)
                       ' Four rows: a header, the two lines and one more row. The total is 3 × 10
                       ' + 4 × 2.5 = 40.00.
                       Assert.Equal(4, f.Grid1.Rows)
                       Assert.Equal("40.00", f.tot_amount.Text)

                       f.Grid1.Row = 1
                       ' Removing row 1 (Shirt, 30.00) moves Cap up to row 1 and recomputes the
                       ' total to 10.00.
                       f.cmd_remove.PerformClick()
                       Assert.Equal("Cap", f.Grid1.get_TextMatrix(1, 2))
                       Assert.Equal("10.00", f.tot_amount.Text)

                       ' Deleting the loaded order removes every line of order 1 from the file but
                       ' keeps order 2's single line. The serial then shows 3, after the two
                       ' numbers already used.
                       f.cmd_delete.PerformClick()
                       Assert.Empty(Lines_Of(1))
                       Assert.Single(Lines_Of(2))
                       Assert.Equal("3", f.lbl_sno.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Totals_add_the_tax_percent_and_shipping_and_take_off_the_deposit()
        Ui.Run(Sub()
                   Using company As New TestCompany
                       Seed_Masters(1000)
                       ' I1 × 3 and I2 × 4 give quantity 7 and amount 30 + 10 = 40.00.
                       Dim f As Frm_Order_Register = Enter_Order("P1", "", "I1", "3", "I2", "4")
                       Assert.Equal("7", f.tot_qty.Text)
                       Assert.Equal("40.00", f.tot_amount.Text)
                       ' With tax ticked at 10%, 40 + 4 = 44.00; the amount follows each field
                       ' change without any button being pressed.
                       f.chk_tax.Checked = True
                       f.TXT_tAX.Text = "10"
                       Assert.Equal("44.00", f.tot_amount.Text)
                       f.txt_shipping.Text = "6"
                       ' Shipping is added and the deposit taken off: 44 + 6 − 5 = 45.00.
                       f.txt_deposit.Text = "5"
                       Assert.Equal("45.00", f.tot_amount.Text)
                       ' Unticking tax drops only the 4.00 of tax and keeps shipping and deposit:
                       ' 40 + 6 − 5 = 41.00.
                       f.chk_tax.Checked = False
                       Assert.Equal("41.00", f.tot_amount.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub An_invoice_writes_its_lines_posts_its_total_prints_and_prints_again_as_duplicate()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Seed_Masters(1000)
                       Dim f As Frm_Order_Register = Enter_Order("P1", "PO-1", "I1", "3", "I2", "4")
                       ' Print first shows the print options group. Ok then invoices the order and
                       ' brings up a message whose text contains "preview".
                       f.cmd_print.PerformClick()
                       Assert.True(f.Group_Print.Visible)
                       f.ok.PerformClick()
                       Assert.Contains("preview", boxes.Texts)
                       ' Invoicing marks each line of order 1 with Invoice = 1 and writes exactly
                       ' one summary posting that debits the order total, 30 + 10 = 40.0.
                       Assert.All(Lines_Of(1), Sub(l) Assert.Equal(1, l.Invoice))
                       Dim posting As Contacter = CType(Read_File("Summery_Report.BIN").Cast(Of Contacter)().Single(), Contacter)
                       Assert.Equal(40.0, posting.Debit)
                       Assert.Equal("Order Register", posting.Form_name)
                       ' The printed page must carry the company name, the INVOICE heading, the
                       ' bill-to code with the party's name, and the party's address.
                       Dim page As String = Printed_Text(f.PreviewPrint.Document)
                       For Each text As String In {"Test Company " & company.Id, "INVOICE", "Bill To :   P1", "Acme", "5 Mill Road,Leeds"}
                           Assert.Contains(text, page)
                       Next
                       ' The form's list of printed lines is read through the private field
                       ' _ListView1, the backing field Visual Basic generates for a WithEvents
                       ' control.
                       Dim lines As ListView = CType(f.GetType().GetField("_ListView1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ListView)
                       ' First printed line: serial 1, code I1, name Shirt, quantity 3, rate 10
                       ' and amount 30.00.
                       Assert.Equal({"1", "I1", "Shirt", "3", "10", "30.00"}, lines.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text))

                       ' Printing an order that is already invoiced labels it DUPLICATE INVOICE
                       ' and writes neither a second posting nor extra lines.
                       f.cmd_print.PerformClick()
                       f.ok.PerformClick()
                       Assert.Contains("DUPLICATE INVOICE", Printed_Text(f.PreviewPrint.Document))
                       Assert.Single(Read_File("Summery_Report.BIN"))
                       Assert.Equal(2, Lines_Of(1).Count)

                       ' Deleting an invoiced order also removes its posting.
                       f.cmd_delete.PerformClick()
                       Assert.Empty(Read_File("Summery_Report.BIN"))

                       ' Once the config file holds a foreign type, building the preview must
                       ' fail. Made staying False shows the reader stopped before constructing the
                       ' object.
                       Seed_Config(New Foreign_Record)
                       Assert.ThrowsAny(Of Exception)(Sub() Preview_Pages(f.PreviewPrint.Document))
                       Assert.False(Foreign_Record.Made)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub An_invoiced_order_reopens_with_the_tax_it_was_charged()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Seed_Masters(1000)
                       ' Two invoices for I1 × 3, each with 10% typed. The first has tax unticked
                       ' again before printing and the second keeps it, so orders 1 and 2 differ
                       ' only in whether tax was charged.
                       For Each charged As Boolean In {False, True}
                           Dim entered As Frm_Order_Register = Enter_Order("P1", "", "I1", "3")
                           entered.chk_tax.Checked = True
                           entered.TXT_tAX.Text = "10"
                           entered.chk_tax.Checked = charged
                           entered.cmd_print.PerformClick()
                           entered.ok.PerformClick()
                       Next
                       Dim f As Frm_Order_Register = Program.Forms.Frm_Order_Register
                       ' Each triple gives the serial, the expected tax tick and the total: 30.00
                       ' without tax and 30 × 1.1 = 33.00 with it. The serial is also the order's
                       ' row in the update list.
                       For Each expected As String() In {New String() {"1", "False", "30.00"}, New String() {"2", "True", "33.00"}}
                           f.cmd_update.PerformClick()
                           f.Grid_Update.Row = CInt(expected(0))
                           DoubleClick(f.Grid_Update)
                           Assert.Equal(expected(0), f.lbl_sno.Text)
                           Assert.Equal(CBool(expected(1)), f.chk_tax.Checked)
                           Assert.Equal(expected(2), f.tot_amount.Text)
                       Next
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub A_wrapping_item_name_gives_its_row_its_lines_on_the_invoice_and_the_sale_order_summary()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Seed_Masters(1000)
                       ' Reseeding adds I3, whose name is long enough to wrap on a printed line.
                       Seed("Item_Creation.BIN", Item(1, "I1", "Shirt", 10), Item(2, "I2", "Cap", 2.5), Item(3, "I3", "Extra long woollen winter scarf with tassels and a pair of matching gloves", 5))
                       ' The long item goes first, so its row lies between the first and second
                       ' row tops.
                       Dim f As Frm_Order_Register = Enter_Order("P1", "PO-1", "I3", "1", "I1", "1", "I2", "1")
                       f.cmd_print.PerformClick()
                       f.ok.PerformClick()
                       ' Row_Tops finds the tops of the three item rows on the first preview page.
                       ' A first gap larger than the second shows the wrapped row grew taller
                       ' rather than running into the next row.
                       Dim rows As List(Of Integer) = Row_Tops(Preview_Pages(f.PreviewPrint.Document)(0).Image, 102, 143)
                       Assert.Equal(3, rows.Count)
                       Assert.True(rows(1) - rows(0) > rows(2) - rows(1))

                       ' The sale order summary prints the same three lines and must show the same
                       ' taller first row.
                       Dim r As Rpt_Invoice = Program.Forms.Rpt_Invoice
                       r.Show()
                       r.cmd_show.PerformClick()
                       rows = Row_Tops(Preview_Pages(r.PrintTextControl)(0).Image, 102, 138)
                       Assert.Equal(3, rows.Count)
                       Assert.True(rows(1) - rows(0) > rows(2) - rows(1))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub A_credit_limit_too_small_refuses_the_invoice_and_no_line_or_print_refuses_the_print()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       ' A limit of 10 is below the 30.00 order for I1 × 3, so the invoice is
                       ' refused and nothing is written to the order or posting files.
                       Seed_Masters(10)
                       Dim f As Frm_Order_Register = Enter_Order("P1", "", "I1", "3")
                       f.cmd_print.PerformClick()
                       f.ok.PerformClick()
                       Assert.Contains("Credit Limit Exceed", boxes.Last)
                       Assert.Empty(Read_File("Order_Master.BIN"))
                       Assert.Empty(Read_File("Summery_Report.BIN"))

                       ' An order with no lines is refused as soon as print is clicked, before the
                       ' print options appear.
                       f = Enter_Order("P1", "")
                       f.cmd_print.PerformClick()
                       Assert.Contains("at least one item", boxes.Last)
                       Assert.False(f.Group_Print.Visible)

                       ' P1's limit is not lent to P9, which the party list lacks, nor is an emptied
                       ' party list taken for a failure.
                       For Each party As String In {"P1", "P9"}
                           ' Each order is I2 × 1 = 2.50, within P1's limit. P1's order posts and
                           ' P9's is refused, leaving one posting.
                           f = Enter_Order(party, "", "I2", "1")
                           f.cmd_print.PerformClick()
                           f.ok.PerformClick()
                       Next
                       Assert.Single(Read_File("Summery_Report.BIN"))
                       Assert.Contains("Credit Limit Exceed", boxes.Last)
                       ' With the party file emptied, even P1's 2.50 order is refused.
                       IO.File.WriteAllText(str_path & "\Party_Creation.BIN", "")
                       f = Enter_Order("P1", "", "I2", "1")
                       f.cmd_print.PerformClick()
                       f.ok.PerformClick()
                       Assert.Contains("Credit Limit Exceed", boxes.Last)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub The_sale_order_summary_lists_lines_with_their_status_and_total_by_party_and_by_order_number()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Seed_Masters(1000)
                       ' Order 1 (I1 × 3, I2 × 4) is invoiced and order 2 (I2 × 2 = 5.00) is only
                       ' saved, giving three lines on the summary.
                       Dim f As Frm_Order_Register = Enter_Order("P1", "PO-1", "I1", "3", "I2", "4")
                       f.cmd_print.PerformClick()
                       f.ok.PerformClick()
                       Enter_Order("P2", "PO-2", "I2", "2").CMD_Save.PerformClick()

                       Dim r As Rpt_Invoice = Program.Forms.Rpt_Invoice
                       r.Show()
                       r.cmd_show.PerformClick()
                       ' Five rows: a header, the three lines and a total row whose amount column,
                       ' 9, reads 30 + 10 + 5 = 45.00. Column 10 holds the status: Ok for the
                       ' invoiced order and Not Delivered for the saved one.
                       Assert.Equal(5, r.Grid1.Rows)
                       Assert.Equal("Ok", r.Grid1.get_TextMatrix(1, 10))
                       Assert.Equal("Not Delivered", r.Grid1.get_TextMatrix(3, 10))
                       Assert.Equal("45.00", r.Grid1.get_TextMatrix(4, 9))

                       ' Back returns to the filters. Filtering on P2 hides P1's rows by giving
                       ' them height 0 instead of dropping them, and the total counts only the
                       ' visible 5.00.
                       r.cmd_back.PerformClick()
                       r.txt_partycode.Text = "P2"
                       r.cmd_show.PerformClick()
                       Assert.Equal(0, r.Grid1.get_RowHeight(1))
                       Assert.NotEqual(0, r.Grid1.get_RowHeight(3))
                       Assert.Equal("5.00", r.Grid1.get_TextMatrix(r.Grid1.Rows - 1, 9))

                       r.cmd_back.PerformClick()
                       r.txt_partycode.Text = ""
                       ' Filtering on PO-1 alone yields only that order's two lines plus a header
                       ' and a total of 40.00.
                       r.txt_PONO.Text = "PO-1"
                       r.cmd_show.PerformClick()
                       Assert.Equal(4, r.Grid1.Rows)
                       Assert.Equal("Ok", r.Grid1.get_TextMatrix(2, 10))
                       Assert.Equal("40.00", r.Grid1.get_TextMatrix(3, 9))
                       Assert.Contains("Test Company " & company.Id, Printed_Text(r.PrintTextControl))
                   End Using
               End Sub)
    End Sub
End Class
