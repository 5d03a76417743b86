Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Builds a sale order summary from records deserialised out of Order_Master.BIN, shows it in Grid1
''' and prints it through a print preview. The show button puts records within an inclusive date
''' range, and optionally with one order number, into grid rows. It then hides rows for other party
''' codes, totals the visible amounts and appends a highlighted total row. printbill takes page
''' settings from Company_Setting.BIN and opens the preview, whose PrintPage handler copies the
''' visible grid rows except the total into ListView1 and draws them in ten columns laid out from
''' the page width. Form-level column positions and the itm row index carry layout and progress
''' between PrintPage calls and DrawVerticalLines, so a multi-page print continues from the row
''' where the previous page stopped.
''' </summary>
Public Class Rpt_Invoice
    ''' <summary>
    ''' Index into the Company_Setting list while printbill walks it.
    ''' </summary>
    Dim currentcontact As Integer
    ''' <summary>
    ''' Left x of each of the ten printed columns, set on every PrintPage call and read again by
    ''' DrawVerticalLines for the column rules.
    ''' </summary>
    Dim X1, X2, X3, X4, X5, X6, x7, x8, x9, x10 As Integer
    ''' <summary>
    ''' Column widths taken from the gaps between those x positions; the last one takes whatever
    ''' usable page width remains.
    ''' </summary>
    Dim W1, W2, W3, w4, w5, w6, w7, w8, w9, w10 As Integer
    ''' <summary>
    ''' Current vertical drawing position on the page in PrintPage.
    ''' </summary>
    Dim Y As Integer
    ''' <summary>
    ''' Index of the next ListView1 row to print; kept between PrintPage calls so the next page
    ''' resumes after the last row drawn, and reset to 0 once the last page is done.
    ''' </summary>
    Dim itm As Integer
    ''' <summary>
    ''' Number of text lines the current printed row needs; PrintPage writes it as LN, the same
    ''' variable because VB names ignore case.
    ''' </summary>
    Dim ln As Integer
    ''' <summary>
    ''' Gates the rebuilding of ListView1 in PrintPage; while it is Nothing or empty, the list is
    ''' rebuilt from the grid on every page.
    ''' </summary>
    Dim status As String

    Private Sub Rpt_Invoice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Places the results frame at the top left, lays out the grid headers and defaults both dates
    ''' to today so a report can be shown at once.
    ''' </summary>
    Private Sub Rpt_Invoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.frame_invoice.Location = New System.Drawing.Point(1, 5)
        Call grid_setting()
        msk_from.Text = Today
        msk_to.Text = Today
    End Sub

    Private Sub txt_partycode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_partycode.KeyDown
        ' Enter acts like Tab so the user can move through the filter fields from the keyboard.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txt_partycode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_partycode.TextChanged

    End Sub
    Private Sub txt_itemcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_PONO.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txt_itemcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_PONO.TextChanged

    End Sub
    Private Sub msk_from_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles msk_from.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub msk_from_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub
    Private Sub msk_to_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles msk_to.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub msk_to_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub
    ''' <summary>
    ''' Rebuilds the report grid from scratch on each click; the parsed dates are only checked here,
    ''' while the filter below converts the mask text again with CType.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_show.Click

        Dim total_record As Integer
        Dim current_record As Integer
        Dim date1 As Date
        Dim amountadd As Double


        Try
            ' Either date failing to parse stops the run and returns focus to the bad field, so
            ' the CType conversions further down receive text that already parsed.
            date1 = Date.Parse(msk_from.Text)
        Catch

            MsgBox("Please Enter Valid Date.")
            msk_from.Focus()
            Exit Sub
        End Try
        Try
            date1 = Date.Parse(msk_to.Text)
        Catch

            MsgBox("Please Enter Valid Date.")
            msk_to.Focus()
            Exit Sub
        End Try


        Dim m_type As New ArrayList
        ' The whole order list is one serialised ArrayList; an empty file leaves m_type empty and
        ' the grid gets no data rows.
        Dim stream_type As FileStream = File.OpenRead(str_path & "\Order_Master.BIN")
        Dim formatter_type As New BinaryFormatter
        If stream_type.Length > 0 Then
            m_type = formatter_type.Deserialize(stream_type)
        End If
        stream_type.Close()
        formatter_type = Nothing

        current_record = 0
        With Grid1
            ' Drops all previous data rows, keeping only the header row.
            .Rows = 1
            Dim i As Integer
            For i = 0 To m_type.Count - 1
                ' current_record stays 0 on the first pass and then steps by one, so it tracks i:
                ' with three records, i = 0, 1, 2 reads items 0, 1, 2.
                If i <> 0 And current_record < m_type.Count - 1 Then
                    current_record = current_record + 1
                End If
                Dim C_master As New Frm_Order_Register.Contact_Master ' to hold the deserialised value

                C_master = m_type.Item(current_record)
                ' Both date bounds are inclusive.
                If C_master.dated >= CType(msk_from.Text, Date) Then
                    If C_master.dated <= CType(msk_to.Text, Date) Then
                        ' With no order number entered, every record in range is added; otherwise
                        ' only records whose Po_No matches the text exactly.
                        If txt_PONO.Text = "" Then
                            .Rows = .Rows + 1
                            ' Column 0 holds the record's s_no in a zero-width column; column 1
                            ' shows the grid row number as the visible serial.
                            .set_TextMatrix(.Rows - 1, 0, CStr(C_master.s_no))
                            .set_TextMatrix(.Rows - 1, 1, .Rows - 1)

                            .set_TextMatrix(.Rows - 1, 2, C_master.Po_No)
                            .set_TextMatrix(.Rows - 1, 3, C_master.Bill_Party)

                            .set_TextMatrix(.Rows - 1, 4, C_master.dated)

                            .set_TextMatrix(.Rows - 1, 5, C_master.Item_Code)
                            .set_TextMatrix(.Rows - 1, 6, C_master.Item_Name)
                            .set_TextMatrix(.Rows - 1, 7, CStr(C_master.Qty))
                            ' Rate and amount are stored as text with two decimals; the totals
                            ' below read column 9 back with Val, which parses this format (a zero
                            ' amount becomes ".00", read as 0).
                            .set_TextMatrix(.Rows - 1, 8, Format(C_master.Rate, "#.00"))
                            .set_TextMatrix(.Rows - 1, 9, Format(C_master.Amount, "#.00"))
                            ' A nonzero Invoice value marks the order as delivered.
                            If C_master.Invoice <> 0 Then
                                .set_TextMatrix(.Rows - 1, 10, "Ok")
                            Else
                                .set_TextMatrix(.Rows - 1, 10, "Not Delivered")
                            End If
                        ElseIf txt_PONO.Text = C_master.Po_No Then
                            .Rows = .Rows + 1
                            .set_TextMatrix(.Rows - 1, 0, CStr(C_master.s_no))
                            .set_TextMatrix(.Rows - 1, 1, .Rows - 1)

                            .set_TextMatrix(.Rows - 1, 2, C_master.Po_No)
                            .set_TextMatrix(.Rows - 1, 3, C_master.Bill_Party)

                            .set_TextMatrix(.Rows - 1, 4, C_master.dated)

                            .set_TextMatrix(.Rows - 1, 5, C_master.Item_Code)
                            .set_TextMatrix(.Rows - 1, 6, C_master.Item_Name)
                            .set_TextMatrix(.Rows - 1, 7, CStr(C_master.Qty))
                            .set_TextMatrix(.Rows - 1, 8, Format(C_master.Rate, "#.00"))
                            .set_TextMatrix(.Rows - 1, 9, Format(C_master.Amount, "#.00"))
                            .set_TextMatrix(.Rows - 1, 10, IIf(C_master.Invoice <> 0, "Ok", "Not Delivered"))

                        End If
                    End If
                End If
            Next
        End With

        ' The party filter works on the finished grid: rows whose column 3 differs are hidden by
        ' zero height rather than removed, and the print code later skips zero-height rows.
        If txt_partycode.Text <> "" Then
            For i As Integer = 1 To Grid1.Rows - 1
                If txt_partycode.Text <> Grid1.get_TextMatrix(i, 3) Then
                    Grid1.set_RowHeight(i, 0)
                Else
                    ' total_record serves as a found flag; any nonzero value means at least one
                    ' row was counted.
                    total_record = 2
                    amountadd += Val(Grid1.get_TextMatrix(i, 9))
                End If
            Next

        Else

            ' Without a party filter, every row whose height is not zero counts toward the total.
            For i As Integer = 1 To Grid1.Rows - 1
                If Grid1.get_RowHeight(i) <> 0 Then
                    total_record = 2
                    amountadd += Val(Grid1.get_TextMatrix(i, 9))
                End If
            Next
        End If

        ' When no row was counted, the filter panel stays open and a message is shown.
        If total_record = 0 Then
            MsgBox("No Records Found .", MsgBoxStyle.Exclamation, "Sample Inventory Management")
            Exit Sub
        Else
            With Grid1
                ' Appends the totals row as the last grid row; PrintPage relies on that position
                ' and stops one row short of the end.
                .Rows = .Rows + 1
                .Row = .Rows - 1

                ' Each cell of the new row has to be selected through Col before its styling
                ' applies.
                For i As Integer = 0 To .Cols - 1
                    .Col = i
                    .CellFontBold = True
                    .CellBackColor = Color.Yellow
                    .CellForeColor = Color.Blue
                Next
                .set_TextMatrix(.Rows - 1, 6, "Total Amount ")
                .set_TextMatrix(.Rows - 1, 9, Format(amountadd, "#.00"))
            End With
            ' Copies the filter values into the report labels; PrintPage prints the date range
            ' from these labels, not from the input fields.
            lbl_partycode.Text = txt_partycode.Text
            lbl_datefrom.Text = msk_from.Text
            lbl_dateto.Text = msk_to.Text

            ' Swaps the filter panel for the results frame; cmd_back reverses this.
            GroupBox1.Visible = False

            frame_invoice.Visible = True

            Grid1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Sets twelve columns with headers; a zero width hides the ID and Narration columns while
    ''' keeping their data.
    ''' </summary>
    Public Sub grid_setting()
        With Grid1
            .Rows = 2
            .Cols = 12

            .set_TextMatrix(0, 0, "ID")
            .set_ColWidth(0, 0)

            .set_TextMatrix(0, 1, "S NO")

            .set_ColWidth(1, 500)

            .set_TextMatrix(0, 2, "Order No")
            .set_ColWidth(2, 1400)

            .set_TextMatrix(0, 3, "Party Code")
            .set_ColWidth(3, 1600)

            .set_TextMatrix(0, 4, "Date")
            .set_ColWidth(4, 1400)

            .set_TextMatrix(0, 5, "Item Code")
            .set_ColWidth(5, 1600)

            .set_TextMatrix(0, 6, "Item Description")
            .set_ColWidth(6, 3000)


            .set_TextMatrix(0, 7, "Qty")
            .set_ColWidth(7, 1300)

            .set_TextMatrix(0, 8, "Rate")
            .set_ColWidth(8, 900)

            .set_TextMatrix(0, 9, "Amount")
            .set_ColWidth(9, 2200)

            .set_TextMatrix(0, 10, "Status")
            .set_ColWidth(10, 2000)
            .set_TextMatrix(0, 11, "Narration")
            .set_ColWidth(11, 0)

        End With
    End Sub


    Private Sub cmd_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Close.Click
        Me.Close()
    End Sub

    Private Sub cmd_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_print.Click
        printbill()
    End Sub

    ''' <summary>
    ''' Returns to the filter panel; the grid keeps its rows until the next show rebuilds them.
    ''' </summary>
    Private Sub cmd_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_back.Click
        frame_invoice.Visible = False
        GroupBox1.Visible = True
        txt_partycode.Focus()
    End Sub

    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Applies the stored page setup to the print document and opens the preview, which raises
    ''' PrintTextControl_PrintPage for each page. An error while reading the file or showing the
    ''' preview jumps to errpart and is shown with the error number as the caption.
    ''' </summary>
    Private Sub printbill()
        On Error GoTo errpart
        Dim l_Reader As New ArrayList
        Dim m_filestream As FileStream
        m_filestream = File.OpenRead(str_path & "\Company_Setting.BIN")
        'FILESTREM PROVIDE IN WINDOS SYSTEM IO ASSEMBLY
        Dim m_datareader As New BinaryFormatter ' USED TO READ DATA AS BIG STREAM
        If m_filestream.Length > 0 Then
            l_Reader = m_datareader.Deserialize(m_filestream)
        End If
        m_filestream.Close() ' CLOSE THE FILE STREAM
        m_datareader = Nothing

        currentcontact = 0 ' currenct contant = 0 pos of record
        Dim i As Integer ' used to loop

        ' Each record overwrites DefaultPageSettings, so the last record's Page_type is the one
        ' used; an empty file keeps the document's current settings.
        For i = 0 To l_Reader.Count - 1
            If i <> 0 And currentcontact < l_Reader.Count - 1 Then
                currentcontact = currentcontact + 1
            End If
            Dim C_master As New frm_option.Contact_Setting ' to hold the deserialised value
            C_master = l_Reader.Item(currentcontact)
            PrintTextControl.DefaultPageSettings = C_master.Page_type
        Next
        PreviewPrint.Document = PrintTextControl
        PreviewPrint.ShowDialog()

        Exit Sub
errpart:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, Err.Number)
    End Sub


    ''' <summary>
    ''' Draws one page: the company heading, report title and date range, the column headings, then
    ''' rows from ListView1 starting at itm until the page fills. Setting HasMorePages makes the
    ''' print system call this handler again for the next page, which redraws the heading and
    ''' continues from itm.
    ''' </summary>
    Private Sub PrintTextControl_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintTextControl.PrintPage
        Dim i As Integer
        Dim TotalCount As Integer
        Dim Y1 As Integer

        Dim offsetX As Int32 = 0
        Dim offsetY As Int32 = 0

        Dim textCounter As Int32

        Dim printFont As System.Drawing.Font
        Dim headerFont As System.Drawing.Font
        Dim LinesPerPage As Int32
        Dim printOneRowItem As ListViewItem

        Dim List As New ArrayList
        printFont = New System.Drawing.Font("Arial", 10)


        headerFont = New System.Drawing.Font("Arial", 16, FontStyle.Bold)

        Dim printFont2 As New System.Drawing.Font("Arial", 10, FontStyle.Bold)

        Dim factor As Integer
        'To print the Calculated number of line Per page


        Dim PageHeight, PageWidth As Integer
        Dim psInfo As PageSettings = PrintTextControl.DefaultPageSettings
        ' Usable area in hundredths of an inch: paper size minus margins.
        PageHeight = psInfo.PaperSize.Height - psInfo.Margins.Top - psInfo.Margins.Bottom
        'page height usable
        PageWidth = psInfo.PaperSize.Width - psInfo.Margins.Left - psInfo.Margins.Right
        'page width usable
        offsetX = psInfo.Margins.Left
        X1 = psInfo.Margins.Left
        offsetY = psInfo.Margins.Top

        ' In landscape, the usable height and width are swapped so the layout below uses the
        ' longer side as the width.
        If PrintTextControl.DefaultPageSettings.Landscape = True Then

            Dim Temp As Integer

            Temp = PageHeight
            PageHeight = PageWidth
            PageWidth = Temp

        End If

        ' S No gets a fixed 40 units and the next eight columns 10% of the usable width each,
        ' leaving the Status column whatever remains. Example: PageWidth 650 and left margin 100
        ' give X2 = 140, X3 = 205 and steps of 65 up to x10 = 660, with W1 = 40, W2 through w9 =
        ' 65 each and w10 = 650 - 40 - 520 = 90, ending at 750 at the right margin.
        X2 = X1 + 40
        X3 = X2 + PageWidth * 0.1
        X4 = X3 + PageWidth * 0.1
        X5 = X4 + PageWidth * 0.1
        X6 = X5 + PageWidth * 0.1
        x7 = X6 + PageWidth * 0.1
        x8 = x7 + PageWidth * 0.1
        x9 = x8 + PageWidth * 0.1
        x10 = x9 + PageWidth * 0.1

        W1 = X2 - X1
        W2 = X3 - X2
        W3 = X4 - X3
        w4 = X5 - X4
        w5 = X6 - X5
        w6 = x7 - X6
        w7 = x8 - x7
        w8 = x9 - x8
        w9 = x10 - x9
        w10 = PageWidth - W1 - W2 - W3 - w4 - w5 - w6 - w7 - w8 - w9

        LinesPerPage = PageHeight / printFont.Height

        factor = PageWidth / headerFont.Height

        Dim Struct_company As New Frm_company_creation.Struct_Company_Creation   'current object of structure
        ' Company details for the heading come from Company_Config.BIN, deserialised as a single
        ' structure through Config_Binder; the file is read again on every page.
        Dim L_buffer As FileStream = File.OpenRead(str_path & "\Company_Config.BIN")


        Dim m_datareader As New BinaryFormatter ' USED TO READ DATA AS BIG STREAM
        m_datareader.Binder = New Config_Binder
        Struct_company = m_datareader.Deserialize(L_buffer)
        L_buffer.Close()  ' CLOSE THE FILE STREAM
        L_buffer = Nothing

        Dim rectF As New RectangleF(offsetX, offsetY, PageWidth, PageHeight)
        Dim strFormat As New StringFormat(StringFormatFlags.LineLimit)

        textCounter = factor
        strFormat.Alignment = StringAlignment.Center
        ' Heading lines are centred across the usable width, and each one moves down by the height
        ' of the font just used.
        e.Graphics.DrawString(Struct_company.Config_companyname, headerFont, System.Drawing.Brushes.Black, rectF, strFormat)
        rectF.Y = offsetY + headerFont.Height

        e.Graphics.DrawString(Struct_company.config_billingaddress, printFont, System.Drawing.Brushes.Black, rectF, strFormat)
        rectF.Y += printFont.Height
        e.Graphics.DrawString("Tel :" & Struct_company.Config_Ward & "  Mobile :" & Struct_company.Config_District, printFont, System.Drawing.Brushes.Black, rectF, strFormat)
        rectF.Y += printFont.Height
        e.Graphics.DrawString(Struct_company.config_country, printFont, System.Drawing.Brushes.Black, rectF, strFormat)
        rectF.Y += printFont.Height + printFont.Height

        strFormat.Alignment = StringAlignment.Center
        e.Graphics.DrawString("Sale Order Summary", printFont2, System.Drawing.Brushes.Black, rectF, strFormat)

        rectF.Y += printFont.Height
        ' The date range comes from the labels filled when the report was shown.
        e.Graphics.DrawString("From :" & Space(1) & lbl_datefrom.Text & Space(2) & "To :" & Space(1) & lbl_dateto.Text, printFont, System.Drawing.Brushes.Black, rectF, strFormat)

        rectF.Y += 2 * printFont.Height
        rectF.Y += printFont.Height
        strFormat.Alignment = StringAlignment.Far
        rectF.Y += printFont.Height
        rectF.Y += printFont.Height
        printOneRowItem = New ListViewItem
        ' ListView1 is rebuilt from the grid on every page call, so itm still indexes the same
        ' rows. Rows 1 to Rows - 2 skip the header and the totals row, zero-height rows are
        ' skipped, and TotalCount renumbers the printed rows from 1.
        If status = "" Then
            ListView1.Clear()
            For i = 1 To Grid1.Rows - 2
                If Grid1.get_RowHeight(i) <> 0 Then
                    printOneRowItem = New ListViewItem

                    TotalCount = TotalCount + 1

                    printOneRowItem.Text = TotalCount
                    printOneRowItem.SubItems.Add(Grid1.get_TextMatrix(i, 2))
                    printOneRowItem.SubItems.Add(Grid1.get_TextMatrix(i, 3))
                    printOneRowItem.SubItems.Add(Grid1.get_TextMatrix(i, 4))
                    printOneRowItem.SubItems.Add(Grid1.get_TextMatrix(i, 5))
                    printOneRowItem.SubItems.Add(Grid1.get_TextMatrix(i, 6))
                    printOneRowItem.SubItems.Add(Grid1.get_TextMatrix(i, 7))
                    printOneRowItem.SubItems.Add(Grid1.get_TextMatrix(i, 8))
                    printOneRowItem.SubItems.Add(Grid1.get_TextMatrix(i, 9))
                    printOneRowItem.SubItems.Add(Grid1.get_TextMatrix(i, 10))

                    ListView1.Items.Add(printOneRowItem)

                End If
            Next
        End If
        ' Departmant Labels
        Y = rectF.Y

        ' Y1 keeps the top of the table so the vertical rules run from the heading line down to
        ' the last row drawn on this page.
        Y1 = Y

        strFormat.Alignment = StringAlignment.Far

        e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, Y, PageWidth + PrintTextControl.DefaultPageSettings.Margins.Left, Y)
        printFont2 = New System.Drawing.Font("Arial", 9, FontStyle.Bold)

        ' Headings are drawn at each column's left edge, matching the x positions used for the
        ' rows.
        e.Graphics.DrawString("S No.", printFont2, System.Drawing.Brushes.Black, X1, Y)
        e.Graphics.DrawString("Order No.", printFont2, System.Drawing.Brushes.Black, X2, Y)

        e.Graphics.DrawString("Party Code", printFont2, System.Drawing.Brushes.Black, X3, Y)

        strFormat.Alignment = StringAlignment.Center
        e.Graphics.DrawString("Date", printFont2, System.Drawing.Brushes.Black, X4, Y)
        e.Graphics.DrawString("Item Code", printFont2, System.Drawing.Brushes.Black, X5, Y)


        e.Graphics.DrawString("Item Name", printFont2, System.Drawing.Brushes.Black, X6, Y)


        strFormat.Alignment = StringAlignment.Far
        e.Graphics.DrawString("Qty", printFont2, System.Drawing.Brushes.Black, x7, Y)


        e.Graphics.DrawString("Rate", printFont2, System.Drawing.Brushes.Black, x8, Y)
        e.Graphics.DrawString("Amount", printFont2, System.Drawing.Brushes.Black, x9, Y)
        e.Graphics.DrawString("Status", printFont2, System.Drawing.Brushes.Black, x10, Y)

        ' Leaves one and a half heading lines before the rule under the headings.
        Y = Y + 1.5 * (printFont2.Height)

        e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, Y, PageWidth + PrintTextControl.DefaultPageSettings.Margins.Left, Y)

        ' Draws rows until the list ends or a row passes the page threshold.
        While itm < ListView1.Items.Count
            printFont = New System.Drawing.Font("Arial", 10)
            LN = 1
            Dim S As String
            Dim Bounds As RectangleF
            Dim WidthOfString As Integer
            Dim HeightOfString As Integer
            S = ListView1.Items(itm).Text
            ' The serial and order number are drawn but not measured, so a wrapping order number
            ' does not add to the row height.
            e.Graphics.DrawString(S, printFont, System.Drawing.Brushes.Black, X1, Y)

            S = ListView1.Items(itm).SubItems(1).Text


            Bounds = New RectangleF(X2, Y, W2, 80)
            e.Graphics.DrawString(S, printFont, System.Drawing.Brushes.Black, Bounds)


            S = ListView1.Items(itm).SubItems(2).Text


            Bounds = New RectangleF(X3, Y, W3, 200)
            e.Graphics.DrawString(S, printFont, System.Drawing.Brushes.Black, Bounds)

            ' This MeasureString overload returns characters fitted and lines filled, so
            ' WidthOfString receives the character count and HeightOfString the number of wrapped
            ' lines; LN keeps the largest line count among the measured columns.
            e.Graphics.MeasureString(S, printFont, New System.Drawing.SizeF(W3, 200), New StringFormat, WidthOfString, HeightOfString)
            If HeightOfString > LN Then
                LN = HeightOfString
            End If
            S = ListView1.Items(itm).SubItems(3).Text

            Bounds = New RectangleF(X4, Y, w4, 150)
            e.Graphics.DrawString(S, printFont, System.Drawing.Brushes.Black, Bounds, New StringFormat)
            HeightOfString = 0
            WidthOfString = 0
            e.Graphics.MeasureString(S, printFont, New System.Drawing.SizeF(w4, 150), New StringFormat, WidthOfString, HeightOfString)
            If HeightOfString > LN Then

                LN = HeightOfString
            End If
            'Lenght Calculate
            S = ListView1.Items(itm).SubItems(4).Text

            Bounds = New RectangleF(X5, Y, w5, 100)
            e.Graphics.DrawString(S, printFont, System.Drawing.Brushes.Black, Bounds, New StringFormat)
            HeightOfString = 0
            WidthOfString = 0
            e.Graphics.MeasureString(S, printFont, New System.Drawing.SizeF(w5, 100), New StringFormat, WidthOfString, HeightOfString)
            If HeightOfString > LN Then

                LN = HeightOfString
            End If

            S = ListView1.Items(itm).SubItems(5).Text
            Bounds = New RectangleF(X6, Y, w6, 100)
            e.Graphics.DrawString(S, printFont, System.Drawing.Brushes.Black, Bounds, New StringFormat)
            HeightOfString = 0
            WidthOfString = 0
            e.Graphics.MeasureString(S, printFont, New System.Drawing.SizeF(w6, 100), New StringFormat, WidthOfString, HeightOfString)
            If HeightOfString > LN Then

                LN = HeightOfString
            End If
            S = ListView1.Items(itm).SubItems(6).Text



            Bounds = New RectangleF(x7, Y, w7, 100)
            e.Graphics.DrawString(S, printFont, System.Drawing.Brushes.Black, Bounds)

            HeightOfString = 0
            WidthOfString = 0

            e.Graphics.MeasureString(S, printFont, New System.Drawing.SizeF(w7, 100), New StringFormat, WidthOfString, HeightOfString)
            If HeightOfString > LN Then

                LN = HeightOfString
            End If

            S = ListView1.Items(itm).SubItems(7).Text
            Bounds = New RectangleF(x8, Y, w8, 100)
            e.Graphics.DrawString(S, printFont, System.Drawing.Brushes.Black, Bounds)

            HeightOfString = 0
            WidthOfString = 0
            e.Graphics.MeasureString(S, printFont, New System.Drawing.SizeF(w8, 100), New StringFormat, WidthOfString, HeightOfString)
            If HeightOfString > LN Then
                LN = HeightOfString

            End If

            S = ListView1.Items(itm).SubItems(8).Text
            Bounds = New RectangleF(x9, Y, w9, 100)
            e.Graphics.DrawString(S, printFont, System.Drawing.Brushes.Black, Bounds)
            HeightOfString = 0
            WidthOfString = 0

            e.Graphics.MeasureString(S, printFont, New System.Drawing.SizeF(w9, 100), New StringFormat, WidthOfString, HeightOfString)
            If HeightOfString > LN Then

                LN = HeightOfString
            End If


            S = ListView1.Items(itm).SubItems(9).Text
            Bounds = New RectangleF(x10, Y, w10, 100)
            e.Graphics.DrawString(S, printFont, System.Drawing.Brushes.Black, Bounds)
            HeightOfString = 0
            WidthOfString = 0
            e.Graphics.MeasureString(S, printFont, New System.Drawing.SizeF(w10, 100), New StringFormat, WidthOfString, HeightOfString)
            If HeightOfString > LN Then
                LN = HeightOfString
            End If

            Dim LastY As Integer
            LastY = Y
            For i = 2 To ListView1.Items(itm).SubItems.Count - 1


                S = ListView1.Items(itm).SubItems(i).Text
            Next

            ' Row height is the line count times the font height. Example: an item name wrapping
            ' to three lines gives LN = 3, so Y moves down three lines and the single-line cells
            ' leave blank space below.
            Y = Y + (LN * (printFont.Height)) 'Increment Y by line height
            Y = Math.Max(Y, LastY)

            ' Breaks the page once Y passes 95% of the bottom margin position; with PageHeight 900
            ' and a top margin of 100, the limit is 950. The row just drawn is complete, so itm
            ' moves past it before returning, and the next call starts with the following row.
            If Y > 0.95 * (PageHeight + psInfo.Margins.Top) Then 'The y value that exceeds the maximum length of the page calculate the math
                e.HasMorePages = True
                DrawVerticalLines(e.Graphics, Y1, Y)
                e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, Y, PageWidth + PrintTextControl.DefaultPageSettings.Margins.Left, Y)
                itm = itm + 1
                Exit Sub
            End If

            itm = itm + 1

        End While

        ' Last page: closes the table, adds the fixed footer text below it, resets itm so a later
        ' preview or print starts from the first row, and ends the document.
        e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, Y, PageWidth + PrintTextControl.DefaultPageSettings.Margins.Left, Y)

        rectF.Y = Y + printFont.Height
        e.Graphics.DrawString("This report has been generated using Sample Billing and Inventory Management Software." & vbNewLine & _
        "More information is available at www.inventory-vendor.example" & vbNewLine & _
        "Full Version will not print this message.", printFont, System.Drawing.Brushes.Black, rectF)

        itm = 0
        e.HasMorePages = False

        ' Drawn last so the rules span the full table height on this page.
        DrawVerticalLines(e.Graphics, Y1, Y)

    End Sub

    ''' <summary>
    ''' Draws the column rules between Y1 and Y2 using the x positions set by the latest PrintPage
    ''' call: the left edges of the first six columns, then the right edges of columns six through
    ''' ten, the last one at the right margin.
    ''' </summary>
    Public Sub DrawVerticalLines(ByVal G As Graphics, ByVal Y1 As Integer, ByVal Y2 As Integer)

        'My sub to draw vertical lines given the x and the y coords

        G.DrawLine(Pens.Silver, X1, Y1, X1, Y2)
        G.DrawLine(Pens.Silver, X2, Y1, X2, Y2)
        G.DrawLine(Pens.Silver, X3, Y1, X3, Y2)
        G.DrawLine(Pens.Silver, X4, Y1, X4, Y2)
        G.DrawLine(Pens.Silver, X5, Y1, X5, Y2)
        G.DrawLine(Pens.Silver, X6, Y1, X6, Y2)
        G.DrawLine(Pens.Silver, X6 + w6, Y1, X6 + w6, Y2)
        G.DrawLine(Pens.Silver, x7 + w7, Y1, x7 + w7, Y2)
        G.DrawLine(Pens.Silver, x8 + w8, Y1, x8 + w8, Y2)
        G.DrawLine(Pens.Silver, x9 + w9, Y1, x9 + w9, Y2)
        G.DrawLine(Pens.Silver, x10 + w10, Y1, x10 + w10, Y2)
    End Sub

End Class
