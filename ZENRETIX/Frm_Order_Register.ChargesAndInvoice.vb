Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Partial Public Class Frm_Order_Register
    Inherits System.Windows.Forms.Form

    Private WithEvents Item_Code As System.Windows.Forms.ColumnHeader
    Private WithEvents Rate As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' The last row is the blank entry row, so it cannot be removed.
    ''' </summary>
    Private Sub cmd_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_remove.Click
        If Grid1.Row = Grid1.Rows - 1 Then
            Exit Sub
        End If
        Grid1.RemoveItem(Grid1.Row)
        show_total_amount()
        ' Renumbers the S No column of the remaining lines so they stay consecutive. With three
        ' lines, removing row 2 turns the old row 3 into row 2.
        For i As Integer = 1 To Grid1.Rows - 2
            Grid1.TextMatrix(i, 0) = i
        Next
        ' Puts the cursor back on the entry row, ready for the next item.
        Grid1.Row = Grid1.Rows - 1
        Grid1.Focus()
    End Sub
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
    End Sub
    ''' <summary>
    ''' Draws the register label's text at (120, 120) in the page's units, on a single page.
    ''' </summary>
    Private Sub TextPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        e.Graphics.DrawString(LBL_ORDER_REGISTER.Text, Me.Font, Brushes.Black, 120, 120)
        e.HasMorePages = False
    End Sub
#Region "              :: Tax Master On This System ::                        "
    Private Sub chk_tax_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_tax.CheckedChanged
        ' Ticking loads the default percent Val_Tax, which is read from the company config at
        ' load. Unticking keeps the text, but show_total_amount ignores it.
        If chk_tax.Checked = True Then TXT_tAX.Text = Val_Tax
        show_total_amount()
    End Sub

    ''' <summary>
    ''' KeyDown fires before KeyPress for the same key. It sets nonNumberEntered, and
    ''' TXT_tAX_KeyPress reads that flag to drop the character.
    ''' </summary>
    Private Sub TXT_tAX_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TXT_tAX.KeyDown
        If e.KeyCode = Keys.Escape Then Exit Sub
        nonNumberEntered = False

        ' Once the value is above 99.99, the key checks are skipped and focus is held on the box.
        If Val(TXT_tAX.Text) > 99.99 Then
            TXT_tAX.Focus() : Exit Sub
        End If

        ' Digit-row keys, numpad digits and Backspace leave the flag False. Any other key sets it.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then nonNumberEntered = True
            End If
        End If

        If e.KeyCode = Keys.Back Then nonNumberEntered = False

    End Sub

    Private Sub TXT_tAX_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TXT_tAX.KeyPress
        ' Totals are worked out before this key reaches the text, so they reflect the old value.
        ' TXT_tAX_TextChanged recomputes them afterwards.
        show_total_amount()
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub TXT_tAX_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TXT_tAX.LostFocus
        ' Rejects percents above 99.99 and returns focus to the box, leaving the text as typed.
        If Val(TXT_tAX.Text) > 99.99 Then
            MsgBox("Please Enter Valid Tax Value.", MsgBoxStyle.Information, "Stockline Inventory Management")
            TXT_tAX.Focus() : Exit Sub
        End If
        ' The "#.00" format shows 5 as "5.00" and 0 as ".00". Val(".00") is 0, so the totals are
        ' unchanged.
        TXT_tAX.Text = Format(Val(TXT_tAX.Text), "#.00")

    End Sub
    Private Sub TXT_tAX_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TXT_tAX.TextChanged
        show_total_amount()
    End Sub
#End Region


    Private Sub txt_shipping_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_shipping.KeyDown
        ' Enter moves on to the next control. Totals are then recomputed from the current text.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        show_total_amount()
    End Sub

    Private Sub txt_shipping_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt_shipping.KeyPress
        Dim tbx As TextBox
        tbx = CType(sender, TextBox)
        ' This filter tests only the key appended at the end of the text, not at the caret. A
        ' digit is kept if the text with it added is still numeric.
        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            e.Handled = Not (IsNumeric(tbx.Text & e.KeyChar))
            ' not the decimal point, already has one?
        ElseIf e.KeyChar = "." Then
            ' A point is kept if appending it still reads as numeric: "12" becomes "12.", which
            ' passes, but "1.2" plus "." fails. It is also kept when the selected text is a point.
            If Not (tbx.SelectedText = "." Or IsNumeric(tbx.Text & e.KeyChar)) Then e.Handled = True
            ' not the minus sign, entered before? (SelectionStart)
        ElseIf e.KeyChar = "-" Then
            ' A minus is kept only with the caret at the start and no leading minus already
            ' present.
            If Not (tbx.SelectionStart = 0) Or Strings.Left(tbx.Text, 1) = "-" Then e.Handled = True
            ' not numeric or control character?
        ElseIf Not Char.IsControl(e.KeyChar) Then
            ' Any other printable character is dropped. Control characters such as Backspace pass
            ' through.
            e.Handled = True
        End If
    End Sub

    Private Sub txt_shipping_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_shipping.LostFocus
        ' Rewrites the shipping charge with two decimals. For example, 20 becomes "20.00".
        txt_shipping.Text = Format(Val(txt_shipping.Text), "#.00")
    End Sub
    Private Sub txt_shipping_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_shipping.TextChanged
        show_total_amount()
    End Sub

    ''' <summary>
    ''' Recomputes the totals on each key that goes down in the deposit box.
    ''' </summary>
    Private Sub txt_deposit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_deposit.KeyDown
        show_total_amount()
    End Sub

    Private Sub txt_deposit_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt_deposit.KeyPress
        Dim tbx As TextBox
        tbx = CType(sender, TextBox)
        ' Uses the same character filter as the shipping box: digits, one decimal point, and a
        ' minus only at the start.
        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            e.Handled = Not (IsNumeric(tbx.Text & e.KeyChar))
            ' not the decimal point, already has one?
        ElseIf e.KeyChar = "." Then
            If Not (tbx.SelectedText = "." Or IsNumeric(tbx.Text & e.KeyChar)) Then e.Handled = True
            ' not the minus sign, entered before? (SelectionStart)
        ElseIf e.KeyChar = "-" Then
            If Not (tbx.SelectionStart = 0) Or Strings.Left(tbx.Text, 1) = "-" Then e.Handled = True
            ' not numeric or control character?
        ElseIf Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_deposit_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_deposit.LostFocus
        ' Rewrites the deposit with two decimals in the same "#.00" form.
        txt_deposit.Text = Format(Val(txt_deposit.Text), "#.00")
    End Sub
    Private Sub txt_deposit_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_deposit.TextChanged
        show_total_amount()
    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs)
        frm_part_create.Show()
    End Sub
    ''' <summary>
    ''' Sums credits minus debits for the Bill To party in Summery_Report.BIN, then adds that
    ''' party's credit limit from Party_Creation.BIN. It returns False if the sum is below the order
    ''' total. For example, credits 5000, debits 3000 and limit 10000 give 12000, so a total of
    ''' 12500 fails. The result is left in the shared fields Opening_Balance and Credit_Lmt, and
    ''' currentContact is reset.
    ''' </summary>
    Private Function Chk_Credit_Status() As Boolean
        Dim MyContacts As New ArrayList()
        Dim fileStream As FileStream = File.OpenRead(str_path + "\Summery_Report.BIN")
        Dim formatter As New BinaryFormatter()
        ' An empty file leaves the list empty, so the balance stays 0.
        If fileStream.Length > 0 Then
            MyContacts = DirectCast(formatter.Deserialize(fileStream), ArrayList)
        End If
        fileStream.Close()
        formatter = Nothing

        Opening_Balance = 0
        Dim bal As Double = 0
        currentContact = 0
        For i As Integer = 0 To MyContacts.Count - 1
            ' currentContact stays 0 on the first pass and rises by one on each later pass, so it
            ' equals i and every entry is visited once.
            If i <> 0 And currentContact < MyContacts.Count - 1 Then currentContact += 1
            Dim myContacter As Contacter = DirectCast(MyContacts(currentContact), Contacter)

            If myContacter.Party_Code = TXT_BILL_TO.Text Then
                bal += myContacter.Credit
                bal -= myContacter.Debit
            End If
        Next
        Opening_Balance = bal
        currentContact = 0

        fileStream = Nothing
        MyContacts = New ArrayList()
        Credit_Lmt = 0

        fileStream = File.OpenRead(str_path + "\Party_Creation.BIN")
        formatter = New BinaryFormatter()
        If fileStream.Length > 0 Then
            MyContacts = DirectCast(formatter.Deserialize(fileStream), ArrayList)
        End If
        fileStream.Close()
        formatter = Nothing


        For i As Integer = 0 To MyContacts.Count - 1
            If i <> 0 And currentContact < MyContacts.Count - 1 Then currentContact += 1
            Dim myContacter As frm_part_create.Contact = DirectCast(MyContacts(currentContact), frm_part_create.Contact)

            If myContacter.Party_Code = TXT_BILL_TO.Text Then
                ' If a party code appears more than once, the last match supplies the limit.
                Credit_Lmt = myContacter.Credit_limit
            End If
        Next

        fileStream = Nothing

        Opening_Balance += Credit_Lmt

        If Opening_Balance < Val(tot_amount.Text) Then
            MsgBox("Party Account Credit Limit Exceed .", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Stockline Inventory Management")
            TXT_BILL_TO.Focus()
            Return False
        End If
        Return True
    End Function
    Private Sub Group_Print_Enter(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub Group_Print_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Group_Print.LostFocus
        Group_Print.Visible = False
    End Sub

    ''' <summary>
    ''' Runs the choice made in the print panel. An invoice gets the next invoice number, is saved,
    ''' and is posted to the summary before printing. An order that already has an invoice prints as
    ''' a duplicate with no changes. Leaving print_invoice unticked prints a loading slip with no
    ''' file changes.
    ''' </summary>
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Dim MyContacts As ArrayList
        Dim Invoice_No As Integer

        Dim fileStream As FileStream
        Dim formatter As New BinaryFormatter()
        ' Adding False makes the first pass of the line loop rebuild MyContacts_New before any
        ' line is added.
        Adding = False
        If print_invoice.Checked = True Then

            If MsgBox("Print Invoice.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Stockline Inventory Management") = MsgBoxResult.No Then
                Exit Sub
            End If
            MyContacts = New ArrayList()
            fileStream = File.OpenRead(str_path + "\Order_Master.BIN")
            formatter = New BinaryFormatter()

            If fileStream.Length > 0 Then
                MyContacts = DirectCast(formatter.Deserialize(fileStream), ArrayList)
            End If
            currentContact = 0
            fileStream.Close()
            formatter = Nothing
            Dim Max_Invoice_No As Integer = 0
            For i As Integer = 0 To MyContacts.Count - 1
                If i <> 0 And currentContact < MyContacts.Count - 1 Then currentContact += 1
                Dim myContacter As Contact_Master = DirectCast(MyContacts(currentContact), Contact_Master)
                ' The highest invoice number across all orders is tracked so the new invoice gets
                ' that number plus one. With invoices 4 and 9 on file, this order gets 10.
                If myContacter.Invoice > Max_Invoice_No Then Max_Invoice_No = myContacter.Invoice
                If myContacter.Bill_Party = TXT_BILL_TO.Text And myContacter.s_no = Val(lbl_sno.Text) Then
                    Invoice_No = myContacter.Invoice
                    ' For an Integer, comparing with Nothing means comparing with 0. A non-zero
                    ' invoice jumps straight to the duplicate title, skipping the credit check and
                    ' all writes.
                    If Invoice_No <> Nothing Then GoTo 5
                End If
            Next
            If Chk_Credit_Status() = False Then TXT_BILL_TO.Focus() : Exit Sub

2:          For itemCount As Integer = 1 To Grid1.Rows - 2

                Dim myNewContact As Contact_Master
                myNewContact.s_no = CInt(lbl_sno.Text)
                myNewContact.dated = msk_date.Text
                myNewContact.Bill_Party = TXT_BILL_TO.Text
                myNewContact.Ship_Party = TXT_SHIPTO.Text
                myNewContact.Bill_Address = Str_Billing_Address
                myNewContact.Ship_Address = Str_Shiping_Address
                myNewContact.Shipping = Val(txt_shipping.Text)
                myNewContact.Deposit = Val(txt_deposit.Text)
                myNewContact.Po_No = TXT_PONO.Text
                myNewContact.Col_No = CInt(Grid1.TextMatrix(itemCount, 0))
                myNewContact.Item_Code = Grid1.TextMatrix(itemCount, 1)
                myNewContact.Item_Name = Grid1.TextMatrix(itemCount, 2)
                myNewContact.Qty = CDbl(Grid1.TextMatrix(itemCount, 3))
                myNewContact.Rate = CDbl(Grid1.TextMatrix(itemCount, 4))
                myNewContact.Amount = CDbl(Grid1.TextMatrix(itemCount, 5))
                myNewContact.tax_value = IIf(chk_tax.Checked, Val(TXT_tAX.Text), 0)
                myNewContact.Invoice = Max_Invoice_No + 1
                ' On the first pass, DELETE_PROCE fills MyContacts_New with every other order's
                ' lines. Adding then becomes True, and GoTo 2 restarts the loop so every grid line
                ' is added once.
                If Adding = True Then
                    currentContact = MyContacts_New.Add(myNewContact)
                Else
                    ' If the existing lines cannot be read, nothing is written and nothing is
                    ' printed.
                    If DELETE_PROCE() = False Then Exit Sub
                    Adding = True
                    GoTo 2

                End If
            Next

            fileStream = File.Create(str_path + "\Order_Master.BIN")

            ' File.Create leaves an empty file, so this seek stays at position 0 and the list
            ' replaces the file's contents.
            fileStream.Seek(0, SeekOrigin.End)

            formatter = New BinaryFormatter

            formatter.Serialize(fileStream, MyContacts_New)
            fileStream.Close()
            formatter = Nothing
            ' Reached only when no invoice was found for this order. The new invoice is titled,
            ' written, and posted to the summary as billing for the current total.
            If Invoice_No = Nothing Then
                str_title = "INVOICE"
                fileStream = File.Create(str_path + "\Order_Master.BIN")

                fileStream.Seek(0, SeekOrigin.End)

                formatter = New BinaryFormatter

                formatter.Serialize(fileStream, MyContacts_New)
                fileStream.Close()
                formatter = Nothing

                SUMMERY_Report(Val(lbl_sno.Text), Today, TXT_BILL_TO.Text, TXT_PONO.Text, "Billing ", "", Val(tot_amount.Text), 0, 0, "", Me.Text)
            Else
5:
                ' Reached from the jump above when the order already has an invoice number.
                str_title = "DUPLICATE INVOICE"
            End If
        Else
            ' Without the invoice tick, no file is read or written here.
            str_title = "LOADING SLIP"
        End If
        ' Each path sets str_title just before this call.
        printbill()
        Group_Print.Visible = False
    End Sub


    Private Sub cmd_close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_close.Click
        Group_Print.Visible = False
        cmd_print.Focus()
    End Sub

    Private Sub printbill()
        ' Any failure while reading the settings or showing the preview ends in the message below.
        On Error GoTo ErrHandler

        Dim myContacts As New ArrayList()
        Dim fileStream As FileStream = File.OpenRead(str_path + "\Company_Setting.BIN")
        Dim formatter As New BinaryFormatter()
        If fileStream.Length > 0 Then
            myContacts = DirectCast(formatter.Deserialize(fileStream), ArrayList)
        End If

        fileStream.Close()
        formatter = Nothing
        Dim myContacter As frm_option.Contact_Setting
        currentContact = 0
        ' Applies each stored setting in turn: page settings, invoice notes and the show-tax flag.
        ' With several entries the last one wins, and an empty file leaves the previous values in
        ' place.
        For i As Integer = 0 To myContacts.Count - 1
            If i <> 0 And currentContact < myContacts.Count - 1 Then currentContact += 1
            myContacter = DirectCast(myContacts(currentContact), frm_option.Contact_Setting)
            PrintTextControl.DefaultPageSettings = myContacter.Page_type
            invoice_note = myContacter.Invoice_Notes
            If myContacter.Show_tax_value = True Then show_tax = True Else show_tax = False
        Next

        ' Shows PrintTextControl in the preview dialog, using the settings just applied.
        PreviewPrint.Document = PrintTextControl
        PreviewPrint.ShowDialog()
        Exit Sub
ErrHandler:
        ' The error number is shown as the message box title.
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, Err.Number)

    End Sub

End Class
