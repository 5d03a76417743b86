''' <summary>
''' Records purchases and seeds items, then checks the purchase report and the items report against
''' them, including their printed pages. Record_Purchase fills the material-in form and saves one
''' purchase of several lines. Show_Purchases opens the purchase report, goes back to its filters,
''' sets the party and date range, and shows the result. Both reports are checked through their
''' grids, the messages captured by Dialogs and the text of their print documents.
''' </summary>
Public Class ReportsTests

    Private Shared Sub Record_Purchase(ByVal party As String, ByVal dated As Date, ByVal ParamArray lines() As String)
        Dim f As Frm_Mat_IN = Program.Forms.Frm_Mat_IN
        f.Show()
        f.cmb_party.SelectedItem = party
        f.msk_date.Value = dated
        ' The bill number is built from the form's current serial, so each saved purchase gets a
        ' distinct one.
        f.TXT_PONO.Text = "B-" & f.lbl_sno.Text
        For i As Integer = 0 To lines.Length - 1 Step 2
            ' Lines come in pairs: an index into the item combo and a quantity. The report rows
            ' show that index 1 is Cap, and the 70.00 total for quantity 7 matches index 0 priced
            ' at 10.
            f.cmb_item.SelectedIndex = CInt(lines(i))
            f.txt_qty.Text = lines(i + 1)
            f.CMD_ADD_LINE.PerformClick()
        Next
        f.CMD_Save.PerformClick()
    End Sub

    Private Shared Function Show_Purchases(ByVal party As String, ByVal from As Date, ByVal upTo As Date) As Purchase_Report
        Dim r As Purchase_Report = Program.Forms.Purchase_Report
        r.Show()
        ' Back is pressed before the filters are set, so repeated calls start from the filter
        ' panel.
        r.cmd_back.PerformClick()
        r.txt_partycode.Text = party
        r.msk_from.Value = from
        r.msk_to.Value = upTo
        r.cmd_show.PerformClick()
        Return r
    End Function

    <Fact>
    Public Sub Recorded_purchases_appear_in_the_purchase_report_for_their_party_and_dates_only()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Seed("Party_Creation.BIN", Party("S1", "Supplier One", 0), Party("S2", "Supplier Two", 0))
                       Seed("Item_Creation.BIN", Item(1, "I1", "Shirt", 10), Item(2, "I2", "Cap", 2.5))
                       ' Three purchases: S1 today with Shirt × 3 and Cap × 4, S2 today with Shirt
                       ' × 1, and S1 ten days back with Shirt × 7, four lines in all.
                       Record_Purchase("S1", Today, "0", "3", "1", "4")
                       Record_Purchase("S2", Today, "0", "1")
                       Record_Purchase("S1", Today.AddDays(-10), "0", "7")
                       Assert.Equal(4, Read_File("Material_Master.BIN").Count)

                       ' S1 from yesterday to today leaves out the older purchase. The grid has a
                       ' header, two lines and a bold grand total of 30 + 10 = 40.00.
                       Dim r As Purchase_Report = Show_Purchases("S1", Today.AddDays(-1), Today)
                       Assert.True(r.frame_invoice.Visible)
                       Assert.Equal(4, r.Grid1.Rows)
                       Assert.Equal("Cap", r.Grid1.get_TextMatrix(2, 6))
                       Assert.Equal("Grand Total", r.Grid1.get_TextMatrix(3, 6))
                       Assert.Equal("40.00", r.Grid1.get_TextMatrix(3, 9))
                       r.Grid1.Row = 3
                       r.Grid1.Col = 9
                       Assert.True(r.Grid1.CellFontBold)
                       r.cmd_print.PerformClick()
                       Assert.Contains("preview", boxes.Texts)
                       Dim page As String = Printed_Text(r.PrintTextControl)
                       Assert.Contains("Test Company " & company.Id, page)
                       Assert.Contains("PURCHASE REPORT", page)

                       ' S2 has nothing in the earlier range, so a message is shown instead. S1 in
                       ' that range finds only the Shirt × 7 purchase, 70.00.
                       Show_Purchases("S2", Today.AddDays(-30), Today.AddDays(-1))
                       Assert.Contains("No Records Found", boxes.Last)
                       Assert.Equal("70.00", Show_Purchases("S1", Today.AddDays(-30), Today.AddDays(-1)).Grid1.get_TextMatrix(2, 9))
                       ' An empty party code is refused with a message.
                       Show_Purchases("", Today, Today)
                       Assert.Contains("Party Code", boxes.Last)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub The_items_report_shows_the_ticked_columns_of_the_saved_items_and_hides_the_others()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Dim r As RPT_STOCK = Program.Forms.RPT_STOCK
                       r.Show()
                       ' With no items saved, show reports that there are no records.
                       r.cmd_show.PerformClick()
                       Assert.Contains("No records", boxes.Last)
                       r.Close()

                       Seed("Item_Creation.BIN", Item(1, "I1", "Shirt", 10), Item(2, "I2", "Cap", 2.5))
                       r = Program.Forms.RPT_STOCK
                       r.Show()
                       ' Ticking entry 6 of the column list shows grid column 6, the price 2.50,
                       ' while column 7, not ticked here, gets width 0.
                       r.chk_item.SetItemChecked(6, True)
                       r.cmd_show.PerformClick()
                       Assert.True(r.GroupBox2.Visible)
                       Assert.Equal("I2", r.Grid1.get_TextMatrix(2, 1))
                       Assert.Equal("Cap", r.Grid1.get_TextMatrix(2, 2))
                       Assert.Equal("2.50", r.Grid1.get_TextMatrix(2, 6))
                       Assert.NotEqual(0, r.Grid1.get_ColWidth(6))
                       Assert.Equal(0, r.Grid1.get_ColWidth(7))

                       r.cmd_print.PerformClick()
                       Dim page As String = Printed_Text(r.PrintTextControl)
                       Assert.Contains("Test Company " & company.Id, page)
                       Assert.Contains("Shirt", page)
                       r.Close()

                       ' Eighty items need more rows than one printed page holds. Printing must
                       ' split them over two pages, with the row counts of both pages adding up to
                       ' 80.
                       Seed("Item_Creation.BIN", Enumerable.Range(1, 80).Select(Function(i) CObj(Item(i, "C" & i, "Item" & i, i))).ToArray())
                       r = Program.Forms.RPT_STOCK
                       r.Show()
                       r.cmd_show.PerformClick()
                       r.cmd_print.PerformClick()
                       Dim pages As System.Drawing.Printing.PreviewPageInfo() = Preview_Pages(r.PrintTextControl)
                       Assert.Equal(2, pages.Length)
                       Assert.Equal(80, pages.Sum(Function(p) Row_Tops(p.Image, 102, 138).Count))
                   End Using
               End Sub)
    End Sub
End Class
