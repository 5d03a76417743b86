Imports System.IO
Partial Public Class Frm_Order_Register
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed page, and page-to-page state lives in form fields: itm is the next
    ''' ListView1 row to print, and status is "" on a job's first page and "OK" on later pages. The
    ''' first page copies Grid1 into ListView1. Every page draws the company header, the parties and
    ''' the column headings, then prints rows from itm until Y passes the page limit. At that point
    ''' it sets HasMorePages and returns. After the last row it draws the totals footer and resets
    ''' itm and status.
    ''' </summary>
    Private Sub PrintTextControl_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintTextControl.PrintPage

        'Support variables
        Dim table As New ArrayList
        Dim item As ListViewItem
        Dim f1 As New Font("Arial", 10)                     'Body Font
        Dim f3 As New Font("Arial", 16, FontStyle.Bold)
        Dim f4 As New Font("Arial", 11, FontStyle.Bold)
        Dim FONT_Heading2 As New Font("Arial", 11, FontStyle.Bold)
        Dim buffer As StringFormat

        Dim intCountRows As Integer                         'These integers are useful to define how many line can be printed for page.
        Dim intCountCols As Integer                         'Almost the same as previously ones.

        'Inilialize engine variables
        Dim height As Integer                               'The printing height of the page
        Dim width As Integer                                'The printing width of the page
        Dim x_begin As Integer                              'The x beginning coordinate of the starting cell
        Dim y_begin As Integer                              'The y beginning coordinate of the starting cell
        Dim y_top As Integer                                'The y coordinate of the top of the item grid
        Dim temp As Integer


        'Get the printing height and printing width
        With PrintTextControl.DefaultPageSettings
            ' Printable extent is the paper size minus the margins, in PrintDocument units. For
            ' example, 850 x 1100 paper with 100 on every side gives width 650 and height 900.
            height = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            width = .PaperSize.Width - .Margins.Left - .Margins.Right
            x_begin = .Margins.Left
            X1 = .Margins.Left
            y_begin = .Margins.Top
        End With
        ' Swaps the two extents so width runs along the long edge when the page is landscape.
        If PrintTextControl.DefaultPageSettings.Landscape Then
            temp = height
            height = width
            width = temp

        End If
        ' Column boundaries are fixed fractions of width. Assigning to the Integer fields rounds
        ' half to even. With X1 = 100 and width = 650: X2 = 145, X3 = 242 (from 242.5), X4 = 470
        ' (from 469.5), X5 = 548 and X6 = 626.
        X2 = X1 + 45
        X3 = X2 + (width * 0.15)
        X4 = X3 + (width * 0.35)
        X5 = X4 + (width * 0.12)
        X6 = X5 + (width * 0.12)
        ' Widths are the gaps between boundaries. w6 takes the remainder, so X6 + w6 always ends
        ' at X1 + width. In the example that is 650 - 45 - 97 - 228 - 78 - 78 = 124, ending at
        ' 750.
        W1 = X2 - X1
        W2 = X3 - X2
        W3 = X4 - X3
        w4 = X5 - X4
        w5 = X6 - X5
        w6 = width - W1 - W2 - W3 - w4 - w5


        'Set the number of lines can be printed according to font height and rectangle height
        intCountRows = CInt(height / f1.Height)
        intCountCols = CInt(width / f3.Height)

        'Inilialize array and print all elements to view
        Dim CS As Frm_company_creation.Struct_Company_Creation

        ' Company details are read from the folder in str_path, which is set at login. The Binder
        ' is assigned before Deserialize. Finally closes the file even if deserialization throws,
        ' and the exception still leaves this handler.
        Dim fs As FileStream = File.OpenRead(str_path & "\Company_Config.BIN")
        Dim bf As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        bf.Binder = New Config_Binder
        Try
            CS = bf.Deserialize(fs)
        Finally
            fs.Close()
        End Try
        fs = Nothing


        'Header
        Dim rectHeader As New RectangleF(x_begin, y_begin, width, height)
        ' LineLimit keeps partial lines out of the layout rectangle. This one StringFormat is
        ' reused for the rest of the page, with its Alignment switched before each group of draws.
        buffer = New StringFormat(StringFormatFlags.LineLimit)
        Dim RowCount As Integer
        RowCount = intCountCols

        ' Header lines are centred and stacked by adding the height of the font just used to
        ' rectHeader.Y after each draw.
        With buffer
            .Alignment = StringAlignment.Center
            e.Graphics.DrawString(CS.Config_companyname, f3, Brushes.Black, rectHeader, buffer)
            rectHeader.Y = y_begin + f3.Height
            e.Graphics.DrawString(CS.config_billingaddress, f1, Brushes.Black, rectHeader, buffer)
            rectHeader.Y = rectHeader.Y + f1.Height
            e.Graphics.DrawString("Tel :" & CS.Config_Ward & "  Mobile :" & CS.Config_District, f1, Brushes.Black, rectHeader, buffer)
            rectHeader.Y = rectHeader.Y + f1.Height
            e.Graphics.DrawString(CS.config_country, f1, Brushes.Black, rectHeader, buffer)
            rectHeader.Y = rectHeader.Y + f1.Height + f1.Height
            .Alignment = StringAlignment.Center
            e.Graphics.DrawString(str_title, FONT_Heading2, Brushes.Black, rectHeader, buffer)
            rectHeader.Y += (2 * f1.Height)
            rectHeader.Y = rectHeader.Y + f1.Height

            ' Far alignment puts the invoice number and date against the right margin. The
            ' trailing Space(10) pulls the invoice number in from the edge.
            .Alignment = StringAlignment.Far

            rectHeader.Y = rectHeader.Y + f1.Height
            ' A loading slip omits the invoice number. The same title test further down drops the
            ' whole totals footer.
            If Not str_title = "LOADING SLIP" Then
                e.Graphics.DrawString("INVOICE NO :" & Space(2) & TXT_PONO.Text & lbl_sno.Text & Space(10), f1, Brushes.Black, rectHeader, buffer)
            End If
            rectHeader.Y = rectHeader.Y + f1.Height

            e.Graphics.DrawString("Date :" & Space(2) & msk_date.Value, f1, Brushes.Black, rectHeader, buffer)

            .Alignment = StringAlignment.Near

            ' Right after each CHECK_PARTY call the code reads print_party or print_address. The
            ' call order therefore decides which party's text is drawn, with the bill-to party on
            ' the left half and the ship-to party on the right.
            Call CHECK_PARTY(TXT_BILL_TO.Text)
            rectHeader.Y = rectHeader.Y + f1.Height
            e.Graphics.DrawString("Bill To : " & Space(2) & TXT_BILL_TO.Text, f4, Brushes.Black, rectHeader, buffer)
            ' This is the point overload with Near alignment, so Ship To starts at the page's
            ' horizontal midpoint.
            e.Graphics.DrawString("Ship To : " & Space(2) & TXT_SHIPTO.Text, f4, Brushes.Black, rectHeader.X + (width / 2), rectHeader.Y, buffer)
            rectHeader.Y = rectHeader.Y + f1.Height

            .Alignment = StringAlignment.Near
            Dim Rect_print_Address As RectangleF
            Y = rectHeader.Y
            xn = rectHeader.X
            wn = width / 2
            ' Addresses get a half-width box 250 units tall, so long text wraps within its own
            ' column.
            Rect_print_Address = New RectangleF(xn, Y, wn, 250)
            e.Graphics.DrawString(print_party, f1, Brushes.Black, Rect_print_Address, buffer)

            Call CHECK_PARTY(TXT_SHIPTO.Text)
            e.Graphics.DrawString(print_party, f1, Brushes.Black, Rect_print_Address.X + (width / 2), Rect_print_Address.Y, buffer)
            ' Moves one body line down so the addresses print beneath the party names.
            Y = CInt(rectHeader.Y) + f1.Height
            Rect_print_Address = New RectangleF(xn, Y, wn, 250)
            Call CHECK_PARTY(TXT_BILL_TO.Text)

            e.Graphics.DrawString(print_address, f1, Brushes.Black, Rect_print_Address, buffer)
            Rect_print_Address.X = Rect_print_Address.X + (width / 2)
            Call CHECK_PARTY(TXT_SHIPTO.Text)
            e.Graphics.DrawString(print_address, f1, Brushes.Black, Rect_print_Address, buffer)
            ' Reserves five body lines below the addresses before the grid starts.
            rectHeader.Y = rectHeader.Y + (5 * f1.Height)

        End With

        ' Drawing Grid

        rectHeader.Y += f1.Height
        ' This rule across the printable width marks the top of the item grid.
        e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, rectHeader.Y, width + PrintTextControl.DefaultPageSettings.Margins.Left, rectHeader.Y)
        Dim Line_x_begin As Single
        Line_x_begin = rectHeader.X

        buffer.Alignment = StringAlignment.Near
        e.Graphics.DrawString("S No.", FONT_Heading2, Brushes.Black, rectHeader, buffer)
        buffer.Alignment = StringAlignment.Near
        Y = rectHeader.Y
        ' y_top is the top end of the vertical column lines that are redrawn for every row.
        y_top = Y
        Dim Rect_Item_Code, Rect_Item_Name, Rect_QTY, Rect_RATE, Rect_Amount As RectangleF
        Rect_Item_Code = New RectangleF(X2, Y, W2, 80)
        Rect_Item_Name = New RectangleF(X3, Y, W3, 80)
        Rect_QTY = New RectangleF(X4, Y, w4, 80)
        Rect_RATE = New RectangleF(X5, Y, w5, 80)
        Rect_Amount = New RectangleF(X6, Y, w6, 80)

        buffer.Alignment = StringAlignment.Near
        e.Graphics.DrawString("Item Code", FONT_Heading2, Brushes.Black, Rect_Item_Code, buffer)
        e.Graphics.DrawString("Item Name ", FONT_Heading2, Brushes.Black, Rect_Item_Name, buffer)
        ' Numeric headings are right-aligned to sit over right-aligned values.
        buffer.Alignment = StringAlignment.Far
        e.Graphics.DrawString("Quantity", FONT_Heading2, Brushes.Black, Rect_QTY, buffer)
        e.Graphics.DrawString("Rate", FONT_Heading2, Brushes.Black, Rect_RATE, buffer)
        e.Graphics.DrawString("Amount", FONT_Heading2, Brushes.Black, Rect_Amount, buffer)

        rectHeader.Y = rectHeader.Y + f1.Height * 1.5
        e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, rectHeader.Y, width + PrintTextControl.DefaultPageSettings.Margins.Left, rectHeader.Y)

        item = New ListViewItem

        ' An empty status means a new job. Grid1 rows 1 through Rows - 2 are copied, which skips
        ' row 0 and the last row. For example, Rows = 5 copies rows 1, 2 and 3. Continuation pages
        ' skip this step and reuse the list already built.
        If status = "" Then
            ListView1.Clear()


            For i As Integer = 1 To Grid1.Rows - 2
                item = New ListViewItem

                ' The serial number is the loop index, so numbering always follows Grid1 order
                ' from 1.
                item.Text = i
                item.SubItems.Add(Grid1.get_TextMatrix(i, 1))
                item.SubItems.Add(Grid1.get_TextMatrix(i, 2))
                item.SubItems.Add(Grid1.get_TextMatrix(i, 3))
                item.SubItems.Add(Grid1.get_TextMatrix(i, 4))
                item.SubItems.Add(Grid1.get_TextMatrix(i, 5))

                ListView1.Items.Add(item)
            Next
        End If


        Dim result As String
        Y = rectHeader.Y
        ' itm is a form field, so on a continuation page this loop resumes at the first row not
        ' yet printed.
        While itm < ListView1.Items.Count
            result = ListView1.Items(itm).Text
            e.Graphics.DrawString(result, f1, Brushes.Black, X1, Y)


            result = ListView1.Items(itm).SubItems(1).Text
            ' Code and name are drawn without the shared StringFormat, so they wrap inside their
            ' column rectangles with default alignment.
            Rect_Item_Code = New RectangleF(X2, Y, W2, 80)
            e.Graphics.DrawString(result, f1, Brushes.Black, Rect_Item_Code)
            Rect_Item_Name = New RectangleF(X3, Y, W3, 80)


            result = ListView1.Items(itm).SubItems(2).Text
            e.Graphics.DrawString(result, f1, Brushes.Black, Rect_Item_Name)

            buffer.Alignment = StringAlignment.Far

            Rect_QTY = New RectangleF(X4, Y, w4, 80)
            result = ListView1.Items(itm).SubItems(3).Text
            e.Graphics.DrawString(result, f1, Brushes.Black, Rect_QTY, buffer)

            Rect_RATE = New RectangleF(X5, Y, w5, 80)
            result = ListView1.Items(itm).SubItems(4).Text
            ' Val takes the leading number and gives 0 for text that isn't numeric. The "#.00"
            ' format prints 12.5 as "12.50", 0.5 as ".50" and 0 as ".00".
            e.Graphics.DrawString(Format(Val(result), "#.00"), f1, Brushes.Black, Rect_RATE, buffer)


            Rect_Amount = New RectangleF(X6, Y, w6, 80)
            result = ListView1.Items(itm).SubItems(5).Text
            e.Graphics.DrawString(Format(Val(result), "#.00"), f1, Brushes.Black, Rect_Amount, buffer)

            Dim count_x As Integer
            Dim count_y As Integer
            Dim name_lines, code_lines As Integer
            ' Only the line counts from these overloads are used. Row height is the largest count
            ' among the formatted amount, the name and the code, times f1.Height. A name that
            ' wraps to 3 lines beside a 1-line code advances Y by 3 * f1.Height.
            e.Graphics.MeasureString(Format(Val(result), "#.00"), f1, New SizeF(W2, 50), New StringFormat, count_x, count_y)
            e.Graphics.MeasureString(ListView1.Items(itm).SubItems(2).Text, f1, New SizeF(W3, 80), New StringFormat, count_x, name_lines)
            e.Graphics.MeasureString(ListView1.Items(itm).SubItems(1).Text, f1, New SizeF(W2, 80), New StringFormat, count_x, code_lines)
            count_y = Math.Max(count_y, Math.Max(name_lines, code_lines))
            ' The column lines are redrawn on every row, from y_top to eight body lines above the
            ' bottom of the printable area.
            Call DrawVerticalLines(e.Graphics, y_top, PrintTextControl.DefaultPageSettings.Margins.Top + height - 8 * f1.Height)

            Dim temp_y As Integer

            temp_y = Y
            Y = Y + (count_y * f1.Height)

            ' Y never moves upward. With a zero line count the row adds no height.
            Y = Math.Max(Y, temp_y)

            ' The page limit is 85 percent of paper height minus bottom margin. With 1100 and 100
            ' that is 850, so Y above 850 ends the page.
            If Y > 0.85 * (PrintTextControl.DefaultPageSettings.PaperSize.Height - PrintTextControl.DefaultPageSettings.Margins.Bottom) Then

                ' Setting HasMorePages makes PrintDocument raise this event again. Setting status
                ' to "OK" stops that call from rebuilding ListView1. itm is advanced past the row
                ' just drawn, and Exit Sub skips the footer and the reset.
                e.HasMorePages = True

                status = "OK"

                ' On a continued page, the column lines reach seven body lines above the bottom
                ' and are closed by a rule there.
                Call DrawVerticalLines(e.Graphics, y_top, PrintTextControl.DefaultPageSettings.Margins.Top + height - 7 * f1.Height)
                Y = PrintTextControl.DefaultPageSettings.Margins.Top + height - 7 * f1.Height
                e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, Y, width + PrintTextControl.DefaultPageSettings.Margins.Left, Y)
                itm += 1
                Exit Sub
            End If

            itm += 1

        End While
        ' On the final page the grid closes eight body lines above the bottom, leaving that space
        ' for the notes and totals.
        Y = PrintTextControl.DefaultPageSettings.Margins.Top + height - 8 * f1.Height
        e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, Y, width + PrintTextControl.DefaultPageSettings.Margins.Left, Y)

        buffer.Alignment = StringAlignment.Near

        If Not str_title = "LOADING SLIP" Then

            Rect_Item_Code = New RectangleF(X1, Y, width / 2, 200)
            e.Graphics.DrawString("Notes", f4, Brushes.Black, Rect_Item_Code)
            Y = Y + f4.Height
            Rect_Item_Code = New RectangleF(X1, Y, width / 1.4, 200)

            e.Graphics.DrawString("This Report has been generated using Sample Ledger Billing and inventory management software." & vbCrLf & "More information is available at www.sampleledger.example" & vbCrLf & "Full Version will not Print this message.", f1, Brushes.Black, Rect_Item_Code)

            buffer.Alignment = StringAlignment.Far
            Rect_RATE = New RectangleF(X5, Y, w5, 80)
            e.Graphics.DrawString("Shipping ", f4, Brushes.Black, Rect_RATE, buffer)
            Rect_Amount = New RectangleF(X6, Y, w6, 80)
            e.Graphics.DrawString(Format(Val(txt_shipping.Text), "#.00"), f1, Brushes.Black, Rect_Amount, buffer)
            ' The tax row prints only when show_tax is set, and shows the value as a percentage.
            If show_tax Then
                Y = Y + f1.Height
                Rect_RATE = New RectangleF(X5, Y, w5, 80)
                e.Graphics.DrawString("Tax ", f4, Brushes.Black, Rect_RATE, buffer)
                Rect_Amount = New RectangleF(X6, Y, w6, 80)
                e.Graphics.DrawString(Val(TXT_tAX.Text) & "%", f1, Brushes.Black, Rect_Amount, buffer)
            End If
            Y = Y + f1.Height
            Rect_RATE = New RectangleF(X5, Y, w5, 80)
            e.Graphics.DrawString("Deposit", f4, Brushes.Black, Rect_RATE, buffer)
            Rect_Amount = New RectangleF(X6, Y, w6, 80)

            ' Deposit is printed exactly as typed, without the "#.00" formatting used for the
            ' other amounts.
            e.Graphics.DrawString(txt_deposit.Text, f1, Brushes.Black, Rect_Amount, buffer)
            Y = Y + f1.Height
            Rect_RATE = New RectangleF(X5, Y, w5, 80)
            e.Graphics.DrawString("Total ", f4, Brushes.Black, Rect_RATE, buffer)
            Rect_Amount = New RectangleF(X6, Y, w6, 80)

            e.Graphics.DrawString(Format(Val(tot_amount.Text), "#.00"), f4, Brushes.Black, Rect_Amount, buffer)

            Y = Y + (3 * f1.Height)
            rectHeader.Y = Y

            Dim Amount_Converter As New Converter_Million
            Dim amount_in_words As String
            amount_in_words = Amount_Converter.Convert_WITHPAISA(Val(tot_amount.Text))

            buffer.Alignment = StringAlignment.Near
            Rect_Amount = New RectangleF(X1, Y, width / 2, 100)
            ' The words are drawn into rectHeader, whose Y was just set to the current line and
            ' whose width is the full printable width.
            e.Graphics.DrawString("In Words :" & amount_in_words, f4, Brushes.Black, rectHeader)


        End If


        ' These resets make the next print job start at row 0 and rebuild ListView1. Setting
        ' HasMorePages to False ends the job.
        status = ""
        itm = 0
        e.HasMorePages = False
        Exit Sub

    End Sub

    ''' <summary>
    ''' Serializable lets BinaryFormatter save and load this record. Renaming, removing or retyping
    ''' fields can stop files saved earlier from loading.
    ''' </summary>
    <Serializable()> Public Structure Contact_Master
        Dim s_no As Integer
        Dim dated As Date
        Dim Po_No As String
        Dim Bill_Party As String
        Dim Ship_Party As String
        Dim Bill_Address As String
        Dim Ship_Address As String
        Dim Col_No As Integer

        Dim Item_Code As String
        Dim Item_Name As String
        Dim Qty As Double
        Dim Rate As Double
        Dim Amount As Double
        Dim Invoice As Integer
        Dim Shipping As Double
        Dim Deposit As Double
        Dim tax_value As Double

    End Structure

    ''' <summary>
    ''' Draws seven vertical rules: one at each boundary from X1 to X6, and one at the right edge X6
    ''' + w6. These fields are set at the top of PrintPage, so this must only be called after they
    ''' are computed.
    ''' </summary>
    Public Sub DrawVerticalLines(ByVal G As Graphics, ByVal Y1 As Integer, ByVal Y2 As Integer)
        G.DrawLine(Pens.Silver, X1, Y1, X1, Y2)
        G.DrawLine(Pens.Silver, X2, Y1, X2, Y2)
        G.DrawLine(Pens.Silver, X3, Y1, X3, Y2)
        G.DrawLine(Pens.Silver, X4, Y1, X4, Y2)
        G.DrawLine(Pens.Silver, X5, Y1, X5, Y2)
        G.DrawLine(Pens.Silver, X6, Y1, X6, Y2)
        G.DrawLine(Pens.Silver, X6 + w6, Y1, X6 + w6, Y2)
    End Sub


    Private WithEvents ListView1 As System.Windows.Forms.ListView
    Private WithEvents Quantity As System.Windows.Forms.ColumnHeader
End Class
