''' <summary>
''' Loads item records from a binary file into a grid and prints that grid through a print preview.
''' The user checks which columns to show in the first panel. cmd_show_Click fills the grid, gives
''' unchecked columns zero width and switches to the grid panel. printbill applies the stored page
''' settings and opens the preview, which raises PrintTextControl_PrintPage once per page. Fields
''' carry state between these steps: varcols (the checked-column count set by cmd_show_Click)
''' divides the page width when printing, and itm records where the previous page stopped.
''' </summary>
Public Class RPT_STOCK
    ''' <summary>
    ''' Index into the company-settings list while printbill walks it.
    ''' </summary>
    Dim currentContact As Integer
    ''' <summary>
    ''' X1 to x10 are the left edges of the printed columns and W1 to w10 their widths, recomputed
    ''' on every page. varcols is the number of checked columns counted in cmd_show_Click. itm is
    ''' the last grid row printed on an earlier page; 0 means printing starts at the first data row.
    ''' </summary>
    Dim X1, X2, X3, X4, X5, X6, x7, x8, x9, x10, W1, W2, W3, w4, w5, w6, w7, w8, w9, w10, varcols, itm As Integer
    Dim status As String
    ''' <summary>
    ''' Current vertical drawing position on the page, shared across the row loop in
    ''' PrintTextControl_PrintPage.
    ''' </summary>
    Dim Y As Integer
    ''' <summary>
    ''' Current horizontal drawing position; each printed column advances it by that column's width.
    ''' </summary>
    Dim x As Integer
    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Escape behaves as Back while the grid panel is showing, and closes the form while the column
    ''' chooser is showing.
    ''' </summary>
    Private Sub RPT_STOCK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            If GroupBox2.Visible = True Then
                ' Cmd_back_Click has no Handles clause, so it is reached only through this direct
                ' call.
                Call Cmd_back_Click(cmd_back, New System.EventArgs)
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub RPT_STOCK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Checklist item i corresponds to grid column i, so items 1 and 2 are Item Code and Item
        ' Name. They start checked, and the other handlers keep them checked.
        chk_item.SetItemChecked(1, True)
        chk_item.SetItemChecked(2, True)
    End Sub
    Private Sub cmd_show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_show.Click
        Dim Contact As New ArrayList
        ' Moves the grid panel to the form's top-left corner before it is shown.
        GroupBox2.Location = New System.Drawing.Point(1, 1)
        ' Restores the headers and full column widths first. Otherwise, widths zeroed by an
        ' earlier run would stay hidden even after the user checks those columns again.
        Grid1_sETTING()
        varcols = 0
        Dim i As Integer
        ' Unchecked columns get width 0, and the print routine skips zero-width columns. Checked
        ' columns are counted in varcols; for example, 6 checked items give varcols = 6, and each
        ' printed column then gets a sixth of the printable width.
        For i = 0 To chk_item.Items.Count - 1
            If chk_item.GetItemChecked(i) = False Then
                Grid1.set_ColWidth(i, 0)
            Else
                varcols = varcols + 1
            End If
        Next
        ' The whole item list is read with BinaryFormatter. An empty file leaves Contact as the
        ' new empty ArrayList, so the count check below reports that there are no records.
        Dim myfilestream As IO.FileStream = System.IO.File.OpenRead(str_path + "\Item_Creation.BIN")
        Dim f As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If myfilestream.Length > 0 Then Contact = f.Deserialize(myfilestream)
        myfilestream.Close()
        f = Nothing
        Dim Ref_Trans As Integer = 0
        If Contact.Count = 0 Then
            MsgBox("No records found .", MsgBoxStyle.Exclamation, "Stockwise Inventory Management")
            Exit Sub
        End If

        ' Keeps only the header row; one row is added below for each record.
        Grid1.Rows = 1
        For Index As Integer = 0 To Contact.Count - 1
            ' Ref_Trans stays 0 on the first pass and then rises by one each pass, so it matches
            ' Index (3 records give 0, 1, 2). The upper guard keeps it inside the list.
            If Index <> 0 And Ref_Trans < Contact.Count - 1 Then Ref_Trans = Ref_Trans + 1
            Grid1.Rows = Grid1.Rows + 1
            ' Each stored element is cast to Frm_Item_Creation.Contact; an element of any other
            ' type makes the cast throw.
            Dim cont As Frm_Item_Creation.Contact = Contact(Ref_Trans)
            ' Grid row Index + 1 is used because row 0 holds the headers. Column 0 gets a 1-based
            ' serial number.
            Grid1.set_TextMatrix(Index + 1, 0, Index + 1)
            Grid1.set_TextMatrix(Index + 1, 2, cont.Item_Name)
            Grid1.set_TextMatrix(Index + 1, 1, cont.Code)
            Grid1.set_TextMatrix(Index + 1, 3, cont.Colour)
            Grid1.set_TextMatrix(Index + 1, 4, cont.Shade)
            Grid1.set_TextMatrix(Index + 1, 5, cont.Category)
            ' Val turns the stored text into a number and "#.00" keeps two decimals, so "12.5"
            ' becomes "12.50". Text that Val cannot read becomes 0, which this format shows as
            ' ".00".
            Grid1.set_TextMatrix(Index + 1, 6, Format(Val(cont.Price), "#.00"))
            Grid1.set_TextMatrix(Index + 1, 7, cont.Currency)
            Grid1.set_TextMatrix(Index + 1, 9, cont.Description)
            Grid1.set_TextMatrix(Index + 1, 10, cont.Serial)
            Grid1.set_TextMatrix(Index + 1, 8, cont.Item_Serial)
        Next
        ' Adds one extra empty row after the data. The print loop runs to Grid1.Rows - 1, so this
        ' row is printed as well.
        Grid1.Rows = Grid1.Rows + 1
        ' Swaps panels: the grid becomes visible and the column chooser is hidden.
        GroupBox2.Visible = True
        GroupBox1.Visible = False
        Grid1.Focus()
    End Sub


    ''' <summary>
    ''' No Handles clause is attached; when wired, Enter is turned into Tab to move focus forward.
    ''' </summary>
    Private Sub txt_itemcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_itemcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Same panel swap as cmd_back_Click_1 but without moving focus; the Escape key handler calls
    ''' it.
    ''' </summary>
    Private Sub Cmd_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox2.Visible = False
        GroupBox1.Visible = True
    End Sub

    Private Sub cmd_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Defines the header captions, widths and left alignment for the 11 grid columns. Column 10
    ''' (ID) has width 0, so it is hidden on screen and skipped when printing. Price (column 6)
    ''' keeps the grid's default alignment.
    ''' </summary>
    Sub Grid1_sETTING()
        With Grid1
            ' Rows is set to 2 here, but cmd_show_Click immediately resets it to 1 before adding
            ' data rows.
            .Rows = 2
            .Cols = 11
            .set_RowHeight(0, 600)
            .set_TextMatrix(0, 0, "S.No.")
            .set_ColWidth(0, 600)
            .set_ColAlignment(0, 0)
            .set_TextMatrix(0, 1, "Item Code")
            .set_ColWidth(1, 1600)
            .set_ColAlignment(1, 0)
            .set_TextMatrix(0, 2, "Item Name")
            .set_ColWidth(2, 3000)
            .set_ColAlignment(2, 0)
            .set_TextMatrix(0, 3, "Color")
            .set_ColWidth(3, 1300)
            .set_ColAlignment(3, 0)
            .set_TextMatrix(0, 4, "Shade")
            .set_ColWidth(4, 1300)
            .set_ColAlignment(4, 0)
            .set_TextMatrix(0, 5, "Category")
            .set_ColWidth(5, 1300)
            .set_ColAlignment(5, 0)
            .set_TextMatrix(0, 6, "Price")
            .set_ColWidth(6, 1300)
            .set_TextMatrix(0, 7, "Currency")
            .set_ColWidth(7, 1000)
            .set_ColAlignment(7, 0)
            .set_TextMatrix(0, 8, "Item Serial No")
            .set_ColWidth(8, 1600)
            .set_ColAlignment(8, 0)
            .set_TextMatrix(0, 9, "Description")
            .set_ColWidth(9, 2000)
            .set_ColAlignment(9, 0)
            .set_TextMatrix(0, 10, "ID")
            .set_ColWidth(10, 0)
            .set_ColAlignment(10, 0)
        End With
    End Sub

    Private Sub cmd_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_print.Click
        Call printbill()
    End Sub

    ''' <summary>
    ''' Returns to the column chooser and puts focus on the checklist so the keyboard can be used
    ''' right away.
    ''' </summary>
    Private Sub cmd_back_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_back.Click
        GroupBox2.Visible = False
        GroupBox1.Visible = True
        chk_item.Focus()
    End Sub



    ''' <summary>
    ''' Checks or unchecks every item to match the Select All box, then rechecks items 1 and 2.
    ''' Clearing Select All therefore still leaves Item Code and Item Name selected.
    ''' </summary>
    Private Sub chk_selectall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_selectall.CheckedChanged
        Dim i As Integer
        For i = 0 To chk_item.Items.Count - 1
            chk_item.SetItemChecked(i, chk_selectall.Checked)
        Next
        chk_item.SetItemChecked(1, True)
        chk_item.SetItemChecked(2, True)
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab so the user can move off the checklist with the keyboard.
    ''' </summary>
    Private Sub chk_item_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chk_item.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Rechecks items 1 and 2 whenever the selection changes, so those two columns cannot stay
    ''' unchecked.
    ''' </summary>
    Private Sub chk_item_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_item.SelectedIndexChanged
        chk_item.SetItemChecked(1, True)
        chk_item.SetItemChecked(2, True)
    End Sub
    ''' <summary>
    ''' Loads the company-settings list, applies its page settings to the print document and opens
    ''' the preview. Any error, such as a missing file or a failed cast, jumps to ERRLINE and is
    ''' shown in a message box titled with the error number.
    ''' </summary>
    Private Sub printbill()
        On Error GoTo ERRLINE
        Dim contact As New ArrayList
        Dim myfile As IO.FileStream
        myfile = System.IO.File.OpenRead(str_path + "\Company_Setting.BIN")
        Dim binaryOut As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If myfile.Length > 0 Then
            contact = binaryOut.Deserialize(myfile)
        End If
        myfile.Close()
        binaryOut = Nothing

        currentContact = 0

        Dim Index As Integer
        ' Each entry overwrites DefaultPageSettings, so the last entry's Page_type is the one
        ' used. An empty list leaves the current settings unchanged.
        For Index = 0 To contact.Count - 1
            If Index <> 0 And currentContact < contact.Count - 1 Then currentContact = currentContact + 1
            Dim C As frm_option.Contact_Setting = contact(currentContact)

            PrintTextControl.DefaultPageSettings = C.Page_type

        Next

        ' ShowDialog renders the preview, which raises PrintPage repeatedly until a handler sets
        ' HasMorePages to False.
        PreviewPrint.Document = PrintTextControl
        PreviewPrint.ShowDialog()
        Return
ERRLINE:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, Err.Number)
    End Sub
    ''' <summary>
    ''' Draws one page of the report. It places the company header, splits the printable width into
    ''' equal column slots, prints the grid header row and then data rows starting after itm. When
    ''' the page is nearly full, it stores the resume point in itm and asks for another page; after
    ''' the last row it draws a closing line and footer and resets itm.
    ''' </summary>
    Private Sub PrintTextControl_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintTextControl.PrintPage

        Dim currentView As Integer
        Dim lineCount As Integer
        Dim rowLines As Integer
        Dim charsFitted As Integer, linesFilled As Integer
        Dim NEWFONT As Font
        Dim FONT_NOMAL As New Font("Arial", 10)
        Dim FONT_TITLE As New Font("Arial", 16, FontStyle.Bold)
        Dim pageSettings As System.Drawing.Printing.PageSettings = Me.PrintTextControl.DefaultPageSettings
        ' The printable area is the paper size minus the margins, in the page-settings units of
        ' hundredths of an inch.
        Dim printableHeight As Integer = pageSettings.PaperSize.Height - pageSettings.Margins.Top - pageSettings.Margins.Bottom
        Dim printableWidth As Integer = pageSettings.PaperSize.Width - pageSettings.Margins.Left - pageSettings.Margins.Right
        Dim marginLeft As Integer = pageSettings.Margins.Left
        X1 = pageSettings.Margins.Left
        Dim marginTop As Integer = pageSettings.Margins.Top

        pageSettings = Nothing
        Dim tempWidth As Integer

        ' PaperSize is always given in portrait orientation, so height and width are swapped for
        ' landscape.
        If Me.PrintTextControl.DefaultPageSettings.Landscape Then
            tempWidth = printableHeight
            printableHeight = printableWidth
            printableWidth = tempWidth
        End If
        ' Each edge is one equal slot to the right of the previous one. For example, with a left
        ' margin of 100, a width of 750 and varcols = 5, each slot is 150, giving X2 = 250 and X3
        ' = 400. Assigning to Integer rounds any fraction.
        X2 = X1 + printableWidth / varcols
        X3 = X2 + printableWidth / varcols
        X4 = X3 + printableWidth / varcols
        X5 = X4 + printableWidth / varcols
        X6 = X5 + printableWidth / varcols

        x7 = X6 + printableWidth / varcols
        x8 = x7 + printableWidth / varcols
        x9 = x8 + printableWidth / varcols
        x10 = x9 + printableWidth / varcols

        ' Each width is simply the gap between neighbouring edges.
        W1 = X2 - X1
        W2 = X3 - X2
        W3 = X4 - X3
        w4 = X5 - X4
        w5 = X6 - X5

        w6 = x7 - X6
        w7 = x8 - x7
        w8 = x9 - x8
        w9 = x10 - x9
        ' w10 is whatever printableWidth leaves after W1 through w8 are subtracted.
        w10 = printableWidth - W1 - W2 - W3 - w4 - w5 - w6 - w7 - w8


        lineCount = (printableHeight / FONT_NOMAL.Height)
        currentView = (printableWidth / FONT_TITLE.Height)


        ' Company details for the page header are deserialized with Config_Binder set as the
        ' binder, so stored type names are resolved through it.
        Dim Company_Config As New Frm_company_creation.Struct_Company_Creation
        Dim binaryIn As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim Myfilestream As IO.FileStream = System.IO.File.OpenRead(str_path + "\Company_Config.BIN")
        binaryIn = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        binaryIn.Binder = New Config_Binder
        Company_Config = CType(binaryIn.Deserialize(Myfilestream), Frm_company_creation.Struct_Company_Creation)
        Myfilestream.Close()
        Myfilestream = Nothing

        ' HeaderBoundaries acts as a moving cursor: its Y is advanced by a font height after each
        ' header line is drawn.
        Dim HeaderBoundaries As New RectangleF(marginLeft, marginTop, printableWidth, printableHeight)
        Dim sf As New StringFormat(StringFormatFlags.LineLimit)


        Dim totLines As Integer = currentView
        sf.Alignment = StringAlignment.Center
        ' Centered header lines: the company name in the title font, then the billing address, a
        ' phone line built from Config_Ward and Config_District, and the country.
        e.Graphics.DrawString(Company_Config.Config_companyname, FONT_TITLE, Brushes.Black, HeaderBoundaries, sf)
        HeaderBoundaries.Y = marginTop + FONT_TITLE.Height
        e.Graphics.DrawString(Company_Config.config_billingaddress, FONT_NOMAL, Brushes.Black, HeaderBoundaries, sf)
        HeaderBoundaries.Y = HeaderBoundaries.Y + FONT_NOMAL.Height
        e.Graphics.DrawString("Tel :" & Company_Config.Config_Ward & "  Mobile :" & Company_Config.Config_District, FONT_NOMAL, Brushes.Black, HeaderBoundaries, sf)
        HeaderBoundaries.Y = HeaderBoundaries.Y + FONT_NOMAL.Height
        e.Graphics.DrawString(Company_Config.config_country, FONT_NOMAL, Brushes.Black, HeaderBoundaries, sf)
        HeaderBoundaries.Y = HeaderBoundaries.Y + FONT_NOMAL.Height + FONT_NOMAL.Height

        sf.Alignment = StringAlignment.Center
        e.Graphics.DrawString("ITEMS REPORT", New Font("Arial", 11, FontStyle.Bold), Brushes.Black, HeaderBoundaries, sf)
        ' The advances below draw no text; they only leave blank space before the separator line.
        HeaderBoundaries.Y = HeaderBoundaries.Y + 2 * FONT_NOMAL.Height

        HeaderBoundaries.Y = HeaderBoundaries.Y + FONT_NOMAL.Height
        sf.Alignment = StringAlignment.Far
        HeaderBoundaries.Y = HeaderBoundaries.Y + FONT_NOMAL.Height
        HeaderBoundaries.Y = HeaderBoundaries.Y + FONT_NOMAL.Height
        HeaderBoundaries.Y = HeaderBoundaries.Y + FONT_NOMAL.Height
        sf.Alignment = StringAlignment.Near
        HeaderBoundaries.Y = HeaderBoundaries.Y + FONT_NOMAL.Height
        HeaderBoundaries.Y = HeaderBoundaries.Y + FONT_NOMAL.Height
        ' Separator across the full printable width, marking the top of the table.
        e.Graphics.DrawLine(Pens.Silver, CType(Me.PrintTextControl.DefaultPageSettings.Margins.Left, Single), HeaderBoundaries.Y, CType(printableWidth + Me.PrintTextControl.DefaultPageSettings.Margins.Left, Single), HeaderBoundaries.Y)

        'Print header 

        Dim header0 As Single = HeaderBoundaries.X
        sf.Alignment = StringAlignment.Near
        sf.Alignment = StringAlignment.Near
        Y = HeaderBoundaries.Y
        ' TopY is the fixed top of the table. Every column divider is drawn from TopY down to the
        ' current row, so the vertical lines grow as each row is printed.
        Dim TopY As Integer = Y
        Dim header1 As New RectangleF(X2, Y, W2, 280)
        Dim header2 As New RectangleF(X3, Y, W3, 80)
        Dim header3 As New RectangleF(X4, Y, w4, 80)
        Dim header4 As New RectangleF(X5, Y, w5, 80)
        Dim header5 As New RectangleF(X6, Y, w6, 80)

        Dim header6 As New RectangleF(x7, Y, w7, 80)
        Dim header7 As New RectangleF(x8, Y, w8, 80)
        Dim header8 As New RectangleF(x9, Y, w9, 80)
        Dim header9 As New RectangleF(x10, Y, w10, 80)


        'Print Borders
        sf.Alignment = StringAlignment.Near

        Dim rowIndex As Integer
        ' Row 0 (the headers) is printed on every page. Rows 1 to itm were printed on earlier
        ' pages and are skipped.
        For rowIndex = 0 To Grid1.Rows - 1
            If rowIndex <> 0 And rowIndex <= itm Then Continue For
            Y = HeaderBoundaries.Y + FONT_NOMAL.Height
            x = Me.PrintTextControl.DefaultPageSettings.Margins.Left
            ' Advances by the number of wrapped lines the previous row needed. rowLines starts at
            ' 0, so the header row begins at the current Y. A previous row that wrapped to 2 lines
            ' moves Y down by two font heights.
            Y = HeaderBoundaries.Y + (rowLines * FONT_NOMAL.Height)
            HeaderBoundaries.Y = Y
            ' Once Y passes 95% of the printable bottom, a closing line is drawn and itm is set to
            ' rowIndex - 1. For example, stopping at row 40 stores 39, so the next page prints the
            ' headers and then resumes at row 40.
            If Y > 0.95 * (printableHeight + marginTop) Then
                e.Graphics.DrawLine(Pens.Silver, marginLeft, Y, printableWidth + marginLeft, Y)
                itm = rowIndex - 1
                e.HasMorePages = True
                Exit Sub
            End If
            ' Data rows use a regular font and the header row a bold one. The first data row on
            ' each page also gets a line separating it from the header.
            If rowIndex <> 0 Then
                If rowIndex = itm + 1 Then e.Graphics.DrawLine(Pens.Silver, CType(Me.PrintTextControl.DefaultPageSettings.Margins.Left, Single), HeaderBoundaries.Y, CType(printableWidth + Me.PrintTextControl.DefaultPageSettings.Margins.Left, Single), HeaderBoundaries.Y)
                NEWFONT = New Font("Arial", 10)
            Else
                NEWFONT = New Font("Arial", 10, FontStyle.Bold)
            End If
            ' Zero-width columns (unchecked ones and ID) are skipped. Each visible column is drawn
            ' at the running x, using the width slot tied to its grid column index.
            For colIndex As Integer = 0 To Grid1.Cols - 1
                If Grid1.get_ColWidth(colIndex) <> 0 Then
                    Select Case colIndex
                        Case 0
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            Y = HeaderBoundaries.Y
                            Dim header10 As New RectangleF(X1, Y, W1, 80)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header10)
                            ' MeasureString reports how many lines the text wraps to in the cell
                            ' width. Column 0 starts this row's rowLines, and later columns only
                            ' raise it, so the row height follows the tallest cell.
                            e.Graphics.MeasureString(cellContents, NEWFONT, New SizeF(W1, 80), New StringFormat, charsFitted, linesFilled)
                            rowLines = linesFilled
                            ' The serial-number column is a fixed 40 units wide, whatever W1 is;
                            ' dividers are drawn at X1 and X1 + 40.
                            x = X1 + 40
                            e.Graphics.DrawLine(Pens.Silver, X1, TopY, X1, Y + NEWFONT.Height)
                            e.Graphics.DrawLine(Pens.Silver, x, TopY, x, Y + NEWFONT.Height)
                        Case 1
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            header1 = New RectangleF(x, Y, W2, 80)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header1)
                            e.Graphics.MeasureString(cellContents, NEWFONT, New SizeF(W2, 80), New StringFormat, charsFitted, linesFilled)
                            If rowLines < linesFilled Then rowLines = linesFilled
                            x = x + W2
                            e.Graphics.DrawLine(Pens.Silver, x, TopY, x, Y + NEWFONT.Height)

                        Case 2
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            header2 = New RectangleF(x, Y, W3, 180)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header2)
                            e.Graphics.MeasureString(cellContents, NEWFONT, New SizeF(W3, 80), New StringFormat, charsFitted, linesFilled)
                            If rowLines < linesFilled Then rowLines = linesFilled
                            x = x + W3
                            e.Graphics.DrawLine(Pens.Silver, x, TopY, x, Y + NEWFONT.Height)
                        Case 3
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            header3 = New RectangleF(x, Y, w4, 80)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header3)
                            e.Graphics.MeasureString(cellContents, NEWFONT, New SizeF(w4, 80), New StringFormat, charsFitted, linesFilled)
                            If rowLines < linesFilled Then rowLines = linesFilled
                            x = x + w4
                            e.Graphics.DrawLine(Pens.Silver, x, TopY, x, Y + NEWFONT.Height)
                        Case 4
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            header4 = New RectangleF(x, Y, w5, 80)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header4)
                            e.Graphics.MeasureString(cellContents, NEWFONT, New SizeF(w5, 80), New StringFormat, charsFitted, linesFilled)
                            If rowLines < linesFilled Then rowLines = linesFilled
                            x = x + w5
                            e.Graphics.DrawLine(Pens.Silver, x, TopY, x, Y + NEWFONT.Height)
                        Case 5
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            header5 = New RectangleF(x, Y, w6, 80)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header5)
                            e.Graphics.MeasureString(cellContents, NEWFONT, New SizeF(w6, 80), New StringFormat, charsFitted, linesFilled)
                            If rowLines < linesFilled Then rowLines = linesFilled
                            x = x + w6
                            e.Graphics.DrawLine(Pens.Silver, x, TopY, x, Y + NEWFONT.Height)
                        Case 6
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            header6 = New RectangleF(x, Y, w7, 80)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header6)
                            e.Graphics.MeasureString(cellContents, NEWFONT, New SizeF(w7, 80), New StringFormat, charsFitted, linesFilled)
                            If rowLines < linesFilled Then rowLines = linesFilled
                            x = x + w7
                            e.Graphics.DrawLine(Pens.Silver, x, TopY, x, Y + NEWFONT.Height)
                        Case 7
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            header7 = New RectangleF(x, Y, w8, 80)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header7)
                            e.Graphics.MeasureString(cellContents, NEWFONT, New SizeF(w8, 80), New StringFormat, charsFitted, linesFilled)
                            If rowLines < linesFilled Then rowLines = linesFilled
                            x = x + w8
                            e.Graphics.DrawLine(Pens.Silver, x, TopY, x, Y + NEWFONT.Height)
                        Case 8
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            header8 = New RectangleF(x, Y, w8, 80)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header8)
                            e.Graphics.MeasureString(cellContents, NEWFONT, New SizeF(w8, 80), New StringFormat, charsFitted, linesFilled)
                            If rowLines < linesFilled Then rowLines = linesFilled
                            x = x + w8
                            e.Graphics.DrawLine(Pens.Silver, x, TopY, x, Y + NEWFONT.Height)
                        Case 9
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            header9 = New RectangleF(x, Y, w8, 80)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header9)
                            e.Graphics.MeasureString(cellContents, NEWFONT, New SizeF(w9, 80), New StringFormat, charsFitted, linesFilled)
                            If rowLines < linesFilled Then rowLines = linesFilled
                            x = x + w8

                            ' The last divider is placed at the right edge of the printable width
                            ' rather than at x.
                            e.Graphics.DrawLine(Pens.Silver, Me.PrintTextControl.DefaultPageSettings.Margins.Left + printableWidth, TopY, Me.PrintTextControl.DefaultPageSettings.Margins.Left + printableWidth, Y + NEWFONT.Height)
                        Case 10
                            Dim cellContents = Grid1.get_TextMatrix(rowIndex, colIndex)
                            Dim header11 As New RectangleF(x, Y, w10, 80)
                            e.Graphics.DrawString(cellContents, NEWFONT, Brushes.Black, header11)

                            x = x + w10
                            e.Graphics.DrawLine(Pens.Silver, x, TopY, x + NEWFONT.Height, Y)

                    End Select
                End If
            Next
        Next
        ' After the last row, one line of space is added and a closing line is drawn under the
        ' table.
        Y = Y + FONT_NOMAL.Height

        e.Graphics.DrawLine(Pens.Silver, Me.PrintTextControl.DefaultPageSettings.Margins.Left, Y, printableWidth + Me.PrintTextControl.DefaultPageSettings.Margins.Left, Y)
        HeaderBoundaries.Y = Y + FONT_NOMAL.Height

        ' Footer text is drawn in the normal font one line below the closing line.
        e.Graphics.DrawString("This report has been generated using Stockwise Billing and Inventory Management Software" & vbNewLine & "More information is available at www.stockwise.example" & vbNewLine & "Full Version will not print this message.", FONT_NOMAL, Brushes.Black, HeaderBoundaries)
        status = ""

        ' Resetting itm lets the next preview or print start again from the first data row;
        ' HasMorePages = False ends the job.
        itm = 0
        e.HasMorePages = False
    End Sub
    Private Sub GetGraphic_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GetGraphic.FileOk

    End Sub

    Private Sub PrintGraphicControl_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintGraphicControl.PrintPage

    End Sub

    Private Sub PreviewPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewPrint.Load

    End Sub

    Private Sub FontPick_Apply(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontPick.Apply

    End Sub
    ''' <summary>
    ''' Draws silver dividers between Y1 and Y2 at the edges X1 to X6 and at X6 + w6. It uses the
    ''' column edges computed by the most recent PrintPage call.
    ''' </summary>
    Public Sub DrawVerticalLines(ByVal G As Graphics, ByVal Y1 As Integer, ByVal Y2 As Integer)
        G.DrawLine(Pens.Silver, CType(X1, Single), Y1, CType(X1, Single), Y2)
        G.DrawLine(Pens.Silver, CType(X2, Single), Y1, CType(X2, Single), Y2)
        G.DrawLine(Pens.Silver, CType(X3, Single), Y1, CType(X3, Single), Y2)
        G.DrawLine(Pens.Silver, CType(X4, Single), Y1, CType(X4, Single), Y2)
        G.DrawLine(Pens.Silver, CType(X5, Single), Y1, CType(X5, Single), Y2)
        G.DrawLine(Pens.Silver, CType(X6, Single), Y1, CType(X6, Single), Y2)

        G.DrawLine(Pens.Silver, CType(X6 + w6, Single), Y1, CType(X6 + w6, Single), Y2)

    End Sub
End Class
