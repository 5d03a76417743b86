Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Drawing
Public Class Purchase_Report
    Dim currentcontact As Integer
    Dim X1, X2, X3, X4, X5, X6, X7, X8, X9, X10 As Integer
    Dim W1, W2, W3, w4, w5, w6, w7, W8, W9, W10 As Integer
    Dim Y, itm As Integer
    Dim status As String
    ''' <summary>
    ''' Escape backs out in two stages: while the results frame is showing it returns to the search
    ''' panel, and only when the panel is already showing does it close the form.
    ''' </summary>
    Private Sub Rpt_Invoice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then

            If frame_invoice.Visible = True Then
                cmd_back_Click(cmd_back, New System.EventArgs())
                Exit Sub
            End If
            Me.Close()

        End If
    End Sub
    ''' <summary>
    ''' The results frame is placed over the form, the grid headers are built, and both date boxes
    ''' start at today's date, so an untouched search covers a single day.
    ''' </summary>
    Private Sub Rpt_Invoice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        frame_invoice.Location = New Point(1, 5)
        grid_setting()
        msk_from.Text = Today
        msk_to.Text = Today

    End Sub

    ''' <summary>
    ''' Enter is turned into Tab so the user can move through the search fields with the Enter key.
    ''' </summary>
    Private Sub txt_partycode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_partycode.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txt_partycode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_partycode.TextChanged

    End Sub

    ''' <summary>
    ''' The txt_PONO box gets the same Enter-to-Tab behaviour.
    ''' </summary>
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
    Private Sub msk_from_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)
    End Sub
    Private Sub msk_to_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles msk_to.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub msk_to_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)
    End Sub
    ''' <summary>
    ''' Builds the report grid from every material-in record whose date lies inside the from/to
    ''' range, inclusive, and whose bill party matches the entered party code, then appends a grand
    ''' total row and switches to the results frame.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_show.Click
        Dim vat As Double
        ' A party code is required, because every record is matched against it.
        If txt_partycode.Text = "" Then
            MsgBox("Please Enter Party Code.", MsgBoxStyle.Information, "Enter Party Code")
            txt_partycode.Focus()
            Exit Sub
        Else

        End If
        Dim msk_check As Date
        ' Each date box is parsed only to check it; a parse failure shows a message, focuses the
        ' bad box and stops before any file is read.
        Try
            msk_check = Date.Parse(msk_from.Text)
        Catch
            MsgBox("Please Enter Valid Date.")
            msk_from.Focus()
            Exit Sub
        End Try
        Try
            msk_check = Date.Parse(msk_to.Text)
        Catch
            MsgBox("Please Enter Valid Date.")
            msk_to.Focus()
            Exit Sub
        End Try

        Dim contact_grid As New ArrayList
        Dim stream_grid As FileStream

        ' An empty file leaves contact_grid as the empty list, so the loop below does nothing and
        ' the "No Records Found" branch is taken.
        stream_grid = File.OpenRead(str_path & "\Material_Master.BIN")
        Dim formatter As New BinaryFormatter
        If stream_grid.Length > 0 Then
            contact_grid = formatter.Deserialize(stream_grid)
        End If
        stream_grid.Close()
        formatter = Nothing
        ' This local hides the class field of the same name, so the counter printbill uses is not
        ' touched here.
        Dim currentcontact As Integer = 0
        '-------------grid filling------------------
        Dim z As Integer
        Dim j As Date
        With Grid1
            ' The grid is cut back to the header row only, which drops rows from any earlier
            ' search before new ones are appended.
            .Rows = 1
            For z = 0 To contact_grid.Count - 1
                ' currentcontact stays at 0 on the first pass and then goes up by one, so it
                ' follows z; with 3 records the indexes read are 0, 1 and 2.
                If z <> 0 And currentcontact < contact_grid.Count - 1 Then
                    currentcontact = currentcontact + 1
                End If
                Dim contact As Frm_Mat_IN.Contact_Master = contact_grid.Item(currentcontact)
                ' The two comparisons make both ends of the range inclusive: a record dated
                ' exactly on the from date or the to date is kept.
                If contact.dated > msk_from.Text Or contact.dated = msk_from.Text Then
                    If contact.dated = msk_to.Text Or contact.dated < msk_to.Text Then
                        ' Both sides are trimmed, so leading or trailing spaces in the stored
                        ' party or the typed code do not stop a match.
                        If Trim(contact.Bill_Party) = Trim(txt_partycode.Text) Then


                            Grid1.Rows = Grid1.Rows + 1

                            ' Column 0 holds the record's s_no; grid_setting gives it zero width,
                            ' so it is not visible.
                            Grid1.set_TextMatrix(Grid1.Rows - 1, 0, contact.s_no)

                            ' The S NO column numbers the matched rows 1, 2, 3… in the order they
                            ' were found, not by the stored number.
                            Grid1.set_TextMatrix(Grid1.Rows - 1, 1, Grid1.Rows - 1)

                            Grid1.set_TextMatrix(Grid1.Rows - 1, 2, contact.Po_No)
                            Grid1.set_TextMatrix(Grid1.Rows - 1, 3, contact.Bill_Party)
                            j = contact.dated
                            Grid1.set_TextMatrix(Grid1.Rows - 1, 4, j)
                            Grid1.set_TextMatrix(Grid1.Rows - 1, 5, contact.Item_Code)
                            Grid1.set_TextMatrix(Grid1.Rows - 1, 6, contact.Item_Name)
                            Grid1.set_TextMatrix(Grid1.Rows - 1, 7, contact.Qty)
                            ' Rate and amount are shown with two decimals, for example 12.5
                            ' becomes "12.50".
                            Grid1.set_TextMatrix(Grid1.Rows - 1, 8, Format(contact.Rate, "#.00"))
                            Grid1.set_TextMatrix(Grid1.Rows - 1, 9, Format(contact.Amount, "#.00"))
                            ' The total is summed from the formatted amount text: rows showing
                            ' 12.50 and 7.00 give a vat of 19.5, printed as 19.50.
                            vat = vat + Val(Grid1.get_TextMatrix(Grid1.Rows - 1, 9))
                        End If
                    End If
                End If
            Next
        End With
        '--------Grand Total------------
        With Grid1

            ' The grand total row is always the last grid row; printing reads rows 1 to Rows-2 so
            ' that this row is left out.
            .Rows = Grid1.Rows + 1
            .set_RowHeight(Grid1.Rows - 1, 400)
            .set_TextMatrix(Grid1.Rows - 1, 6, "Grand Total")
            .set_TextMatrix(Grid1.Rows - 1, 9, Format(vat, "#.00"))
            Dim z2 As Integer
            ' Setting Row and Col selects one cell at a time, so every column of the total row is
            ' made bold blue on yellow.
            For z2 = 0 To Grid1.Cols - 1
                Grid1.Row = Grid1.Rows - 1
                Grid1.Col = z2
                Grid1.CellFontBold = True
                Grid1.CellForeColor = Color.Blue
                Grid1.CellBackColor = Color.Yellow
            Next
        End With
        '-------------end grand total---------------------

        If Grid1.Rows <= 2 Then
            MsgBox("No Records Found.", MsgBoxStyle.Exclamation, "Brightledger Inventory Management")
            txt_partycode.Focus()
            Exit Sub
        End If
        ' The criteria are copied into labels; PrintPage reads lbl_datefrom and lbl_dateto for the
        ' printed date line.
        lbl_partycode.Text = txt_partycode.Text
        lbl_datefrom.Text = msk_from.Text
        lbl_dateto.Text = msk_to.Text
        GroupBox1.Visible = False
        frame_invoice.Visible = True
        Grid1.Focus()
    End Sub
    ''' <summary>
    ''' Sets up 11 columns: column 0 (ID) and column 10 (Status) get zero width, so they stay out of
    ''' sight, and the header row labels the visible columns.
    ''' </summary>
    Public Sub grid_setting()
        With Grid1
            .Rows = 2
            .Cols = 11
            .set_TextMatrix(0, 0, "ID")
            .set_ColWidth(0, 0)
            .set_TextMatrix(0, 1, "S NO")
            .set_ColWidth(1, 500)
            .set_TextMatrix(0, 2, "Bill No")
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
            .set_ColWidth(10, 0)
        End With
    End Sub

    Private Sub cmd_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Close.Click
        Me.Close()
    End Sub

    Private Sub cmd_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_print.Click
        printbill()
    End Sub

    ''' <summary>
    ''' Returns to the search panel and leaves the grid as it is until the next search rebuilds it.
    ''' </summary>
    Private Sub cmd_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_back.Click
        frame_invoice.Visible = False
        GroupBox1.Visible = True
        txt_partycode.Focus()
    End Sub

    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Grid1.Sort = 1
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Grid1.Sort = 2
    End Sub
    ''' <summary>
    ''' Chooses the page settings from the company settings file and opens the print preview, which
    ''' drives PrintTextControl_PrintPage; any error jumps to Ex and shows the error text.
    ''' </summary>
    Private Sub printbill()
        On Error GoTo Ex
        Dim ctnt As frm_option.Contact_Setting

        Dim contact_grid As New ArrayList
        Dim stream_grid As FileStream
        stream_grid = File.OpenRead(str_path & "\Company_Setting.BIN")
        Dim formatter As New BinaryFormatter
        If stream_grid.Length > 0 Then
            contact_grid = formatter.Deserialize(stream_grid)
        End If
        stream_grid.Close()
        formatter = Nothing

        Dim z As Integer

        ' This resets the class field, which walks the list in the same z-tracking way as in the
        ' search.
        currentcontact = 0

        For z = 0 To contact_grid.Count - 1
            If z <> 0 And currentcontact < contact_grid.Count - 1 Then
                currentcontact = currentcontact + 1
            End If


            Dim contact As frm_option.Contact_Setting = contact_grid.Item(currentcontact)
            ' Each entry overwrites the page settings, so the last entry in the file decides; an
            ' empty file leaves the control's current settings in place.
            PrintTextControl.DefaultPageSettings = contact.Page_type
        Next
        PreviewPrint.Document = PrintTextControl
        PreviewPrint.ShowDialog()
        Exit Sub
Ex:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, Err.Number)

    End Sub
    ''' <summary>
    ''' Draws one printed page. The company header, title and column headings are redrawn on every
    ''' page, and rows are then drawn from ListView1 starting at itm. When a page fills up, itm is
    ''' left pointing at the next row and HasMorePages makes the framework call this method again.
    ''' </summary>
    Private Sub PrintTextControl_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintTextControl.PrintPage


        Dim final_array As New ArrayList
        Dim f As New Font("Arial", 10)
        Dim fhead As New Font("Arial", 16, FontStyle.Bold)
        Dim PageHeight As Integer
        Dim PageWidth As Integer
        Dim MarginLeft, MarginTop As Integer
        Dim RowCount, rowtotal As Integer
        Dim foot As New Font("Arial", 10)
        Dim footbold As New Font("Arial", 11, FontStyle.Bold)
        Dim Subhead As New Font("Arial", 10, FontStyle.Bold)
        Dim I, Tempy As Integer
        Dim rectitem, rectsno, rectpono, rectrate, rectqty, rectpartycode, rectspace, rectamt As RectangleF
        With PrintTextControl.DefaultPageSettings
            ' Usable height and width are the paper size less the margins.
            PageHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            PageWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
            MarginLeft = .Margins.Left
            X1 = .Margins.Left
            MarginTop = .Margins.Top
        End With

        ' In landscape the printable height and width trade places, so columns are spread across
        ' the long side.
        If PrintTextControl.DefaultPageSettings.Landscape Then
            Tempy = PageHeight
            PageHeight = PageWidth
            PageWidth = Tempy
        End If
        ' Column left edges: a fixed 40 for S No, then shares of the width; with PageWidth 800 the
        ' gaps are 80, 96, 112, 96, 152, 56 and 56.
        X2 = X1 + 40
        X3 = X2 + (PageWidth * 0.1)
        X4 = X3 + (PageWidth * 0.12)
        X5 = X4 + (PageWidth * 0.14)
        X6 = X5 + (PageWidth * 0.12)
        X7 = X6 + (PageWidth * 0.19)
        X8 = X7 + (PageWidth * 0.07)
        X9 = X8 + (PageWidth * 0.07)

        ' Each width is the gap to the next edge; W9 takes what is left, so with PageWidth 800 it
        ' is 800 - 40 - 648 = 112 and the Amount column ends at the right margin.
        W1 = X2 - X1
        W2 = X3 - X2
        W3 = X4 - X3
        w4 = X5 - X4
        w5 = X6 - X5
        w6 = X7 - X6
        w7 = X8 - X7
        W8 = X9 - X8
        W9 = PageWidth - W1 - W2 - W3 - w4 - w5 - w6 - w7 - W8

        RowCount = CInt(PageHeight / f.Height)
        rowtotal = CInt(PageWidth / fhead.Height)

        Dim stream_grid As FileStream
        Dim contact_grid As New Frm_company_creation.Struct_Company_Creation
        stream_grid = File.OpenRead(str_path & "\Company_Config.BIN")
        Dim formatter As New BinaryFormatter
        ' Deserialization of the company file goes through Config_Binder.
        formatter.Binder = New Config_Binder
        contact_grid = formatter.Deserialize(stream_grid)
        Dim comp_frm As Frm_company_creation.Struct_Company_Creation = contact_grid
        stream_grid.Close()
        stream_grid = Nothing
        Dim rectfirst As RectangleF = New RectangleF(MarginLeft, MarginTop, PageWidth, PageHeight)
        Dim strformat As StringFormat = New StringFormat(StringFormatFlags.LineLimit)
        Dim mincount, maxcount As Integer
        mincount = 0
        maxcount = rowtotal
        strformat.Alignment = StringAlignment.Center
        ' The company name is centred in bold, followed by the billing address, the phone line and
        ' the country, each one line of the small font lower.
        e.Graphics.DrawString(comp_frm.Config_companyname, fhead, Brushes.Black, rectfirst, strformat)
        rectfirst.Y = MarginTop + fhead.Height
        e.Graphics.DrawString(comp_frm.config_billingaddress, foot, Brushes.Black, rectfirst, strformat)
        rectfirst.Y = rectfirst.Y + foot.Height
        e.Graphics.DrawString("Tel :" & comp_frm.Config_Ward & "  Mobile :" & comp_frm.Config_District, foot, Brushes.Black, rectfirst, strformat)
        rectfirst.Y = rectfirst.Y + foot.Height
        e.Graphics.DrawString(comp_frm.config_country, foot, Brushes.Black, rectfirst, strformat)
        rectfirst.Y = rectfirst.Y + foot.Height + foot.Height
        strformat.Alignment = StringAlignment.Center
        e.Graphics.DrawString("PURCHASE REPORT", Subhead, Brushes.Black, rectfirst, strformat)
        rectfirst.Y = rectfirst.Y + foot.Height
        e.Graphics.DrawString("From :" & Space(1) & lbl_datefrom.Text & Space(2) & "To :" & Space(1) & lbl_dateto.Text, foot, Brushes.Black, rectfirst, strformat)
        ' Five line heights in all are added below the date line before the table begins.
        rectfirst.Y = rectfirst.Y + 2 * foot.Height
        rectfirst.Y = rectfirst.Y + foot.Height

        strformat.Alignment = StringAlignment.Far

        rectfirst.Y = rectfirst.Y + foot.Height
        rectfirst.Y = rectfirst.Y + foot.Height
        Dim lvw As New ListViewItem
        ' While status is empty, ListView1 is refilled from grid rows 1 to Rows-2 on every page;
        ' the rows stay the same, so itm still points at the right item on later pages.
        If status = "" Then
            ListView1.Clear()
            For I = 1 To Grid1.Rows - 2

                lvw = New ListViewItem

                lvw.Text = Grid1.get_TextMatrix(I, 1)
                lvw.SubItems.Add(Grid1.get_TextMatrix(I, 2))
                lvw.SubItems.Add(Grid1.get_TextMatrix(I, 3))
                lvw.SubItems.Add(Grid1.get_TextMatrix(I, 4))
                lvw.SubItems.Add(Grid1.get_TextMatrix(I, 5))
                lvw.SubItems.Add(Grid1.get_TextMatrix(I, 6))
                lvw.SubItems.Add(Grid1.get_TextMatrix(I, 7))
                lvw.SubItems.Add(Grid1.get_TextMatrix(I, 8))
                lvw.SubItems.Add(Grid1.get_TextMatrix(I, 9))
                ListView1.Items.Add(lvw)
            Next
        End If

        ' Tempy keeps the top of the table so the vertical lines can run from it down to the last
        ' row.
        Y = rectfirst.Y
        Tempy = Y
        ' A horizontal rule runs from the left margin across the full printable width.
        e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, Y, PageWidth + PrintTextControl.DefaultPageSettings.Margins.Left, Y)
        e.Graphics.DrawString("S No.", Subhead, Brushes.Black, X1, Y)
        e.Graphics.DrawString("Bill No.", Subhead, Brushes.Black, X2, Y)
        e.Graphics.DrawString("Party Code", Subhead, Brushes.Black, X3, Y)
        strformat.Alignment = StringAlignment.Center
        e.Graphics.DrawString("Date", Subhead, Brushes.Black, X4, Y)
        e.Graphics.DrawString("Item Code", Subhead, Brushes.Black, X5, Y)
        e.Graphics.DrawString("Item Description", Subhead, Brushes.Black, X6, Y)

        strformat.Alignment = StringAlignment.Far

        e.Graphics.DrawString("Qty", Subhead, Brushes.Black, X7, Y)
        e.Graphics.DrawString("Rate", Subhead, Brushes.Black, X8, Y)
        e.Graphics.DrawString("Amount", Subhead, Brushes.Black, X9, Y)
        ' The first data row begins one and a half heading heights below the heading line.
        Y = Y + (1.5 * Subhead.Height)
        e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, Y, PageWidth + PrintTextControl.DefaultPageSettings.Margins.Left, Y)

        Dim maxheight As Integer
        ' itm is a field, not a local, so on the next page the loop resumes at the first row that
        ' has not been printed.
        While itm < ListView1.Items.Count
            ' maxheight collects the largest number of wrapped lines among the measured cells, so
            ' the row is as tall as its tallest cell.
            maxheight = 0

            Dim stringhead As String

            stringhead = ListView1.Items.Item(itm).Text

            e.Graphics.DrawString(stringhead, foot, Brushes.Black, X1, Y)
            stringhead = ListView1.Items.Item(itm).SubItems(1).Text

            rectsno = New RectangleF(X2, Y, W2, 80)
            Dim lines_filled, chars_fitted As Integer
            e.Graphics.DrawString(stringhead, foot, Brushes.Black, rectsno)
            stringhead = ListView1.Items.Item(itm).SubItems(2).Text


            ' Each cell is drawn inside a rectangle as wide as its column, so long text wraps
            ' within that column.
            rectpono = New RectangleF(X3, Y, W3, 200)
            e.Graphics.DrawString(stringhead, foot, Brushes.Black, rectpono)
            ' MeasureString returns in lines_filled how many lines the text takes at the column
            ' width.
            e.Graphics.MeasureString(stringhead, foot, New SizeF(W3, 200), New StringFormat, chars_fitted, lines_filled)
            If lines_filled > maxheight Then
                maxheight = lines_filled
            End If
            stringhead = ListView1.Items.Item(itm).SubItems(3).Text


            rectpartycode = New RectangleF(X4, Y, w4, 150)
            e.Graphics.DrawString(stringhead, foot, Brushes.Black, rectpartycode)
            lines_filled = 0
            chars_fitted = 0
            e.Graphics.MeasureString(stringhead, foot, New SizeF(w4, 150), New StringFormat, chars_fitted, lines_filled)

            If lines_filled > maxheight Then
                maxheight = lines_filled
            End If

            stringhead = ListView1.Items.Item(itm).SubItems(4).Text


            rectqty = New RectangleF(X5, Y, w5, 100)
            e.Graphics.DrawString(stringhead, foot, Brushes.Black, rectqty)
            lines_filled = 0
            chars_fitted = 0
            e.Graphics.MeasureString(stringhead, foot, New SizeF(w5, 100), New StringFormat, chars_fitted, lines_filled)
            If lines_filled > maxheight Then
                maxheight = lines_filled
            End If
            stringhead = ListView1.Items.Item(itm).SubItems(5).Text

            rectitem = New RectangleF(X6, Y, w6, 100)
            e.Graphics.DrawString(stringhead, foot, Brushes.Black, rectitem)
            lines_filled = 0
            chars_fitted = 0
            ' For example, if the item description wraps to 3 lines and every other cell fits on
            ' 1, maxheight is 3 and the row takes three line heights.
            e.Graphics.MeasureString(stringhead, foot, New SizeF(w6, 100), New StringFormat, chars_fitted, lines_filled)
            If lines_filled > maxheight Then
                maxheight = lines_filled
            End If
            ' Qty, Rate and Amount are right-aligned in their columns.
            strformat.Alignment = StringAlignment.Far


            stringhead = ListView1.Items.Item(itm).SubItems(6).Text

            rectrate = New RectangleF(X7, Y, w7, 100)

            e.Graphics.DrawString(stringhead, foot, Brushes.Black, rectrate, strformat)

            lines_filled = 0
            chars_fitted = 0
            e.Graphics.MeasureString(stringhead, foot, New SizeF(w7, 100), New StringFormat, chars_fitted, lines_filled)
            If lines_filled > maxheight Then
                maxheight = lines_filled
            End If
            stringhead = ListView1.Items.Item(itm).SubItems(7).Text

            rectamt = New RectangleF(X8, Y, W8, 100)
            e.Graphics.DrawString(stringhead, foot, Brushes.Black, rectamt, strformat)
            lines_filled = 0
            chars_fitted = 0
            e.Graphics.MeasureString(stringhead, foot, New SizeF(W8, 100), New StringFormat, chars_fitted, lines_filled)
            If lines_filled > maxheight Then
                maxheight = lines_filled
            End If

            stringhead = ListView1.Items.Item(itm).SubItems(8).Text
            rectspace = New RectangleF(X9, Y, W9, 100)

            e.Graphics.DrawString(stringhead, foot, Brushes.Black, rectspace, strformat)
            lines_filled = 0
            chars_fitted = 0
            e.Graphics.MeasureString(stringhead, foot, New SizeF(W9, 100), New StringFormat, chars_fitted, lines_filled)
            If lines_filled > maxheight Then
                maxheight = lines_filled
            End If

            Dim templaste As Integer
            Dim a As Integer
            templaste = Y
            For a = 2 To ListView1.Items.Item(itm).SubItems.Count - 1
                stringhead = ListView1.Items.Item(itm).SubItems(a).Text
            Next
            ' The next row starts maxheight lines below this one; Math.Max keeps Y from ever
            ' moving above where the row started.
            Y = Y + (maxheight * foot.Height)
            Y = Math.Max(Y, templaste)
            With PrintTextControl.DefaultPageSettings
                ' A page ends once Y passes 95% of PageHeight plus the top margin; with PageHeight
                ' 1000 and a top margin of 100 that limit is 1045.
                If Y > (0.95 * (PageHeight + .Margins.Top)) Then
                    e.HasMorePages = True
                    DrawVerticalLines(e.Graphics, Tempy, Y)
                    e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, Y, PageWidth + PrintTextControl.DefaultPageSettings.Margins.Left, Y)
                    ' The row just drawn is finished, so itm moves past it before control leaves
                    ' this page.
                    itm += 1
                    Exit Sub
                End If
            End With


            itm += 1


        End While
        ' After the last row the table is closed off and a fixed notice is printed one line below
        ' it.
        e.Graphics.DrawLine(Pens.Silver, PrintTextControl.DefaultPageSettings.Margins.Left, Y, PageWidth + PrintTextControl.DefaultPageSettings.Margins.Left, Y)

        rectfirst.Y = Y + foot.Height

        e.Graphics.DrawString("This report has been generated using Brightledger Billing and Inventory Management Software." & vbCrLf & "More information is available at www.brightledger.example" & vbCrLf & "Full Version will not print this message.", foot, Brushes.Black, rectfirst)
        ' itm is reset to 0 so the next preview or print begins at the first row.
        itm = 0
        e.HasMorePages = False
        DrawVerticalLines(e.Graphics, Tempy, Y)
    End Sub
    ''' <summary>
    ''' Draws the column separators from Y1 to Y2 using the edges set in PrintPage, so it has to run
    ''' after that method has filled in X and W. Because each width equals the gap to the next edge,
    ''' X6+w6 is X7, X7+w7 is X8, X8+W8 is X9, and X9+W9 falls on X1 plus PageWidth, the right edge
    ''' of the table.
    ''' </summary>
    Public Sub DrawVerticalLines(ByVal G As Graphics, ByVal Y1 As Integer, ByVal Y2 As Integer)

        G.DrawLine(Pens.Silver, X1, Y1, X1, Y2)
        G.DrawLine(Pens.Silver, X2, Y1, X2, Y2)
        G.DrawLine(Pens.Silver, X3, Y1, X3, Y2)
        G.DrawLine(Pens.Silver, X4, Y1, X4, Y2)
        G.DrawLine(Pens.Silver, X5, Y1, X5, Y2)
        G.DrawLine(Pens.Silver, X6, Y1, X6, Y2)
        G.DrawLine(Pens.Silver, X6 + w6, Y1, X6 + w6, Y2)
        G.DrawLine(Pens.Silver, X7 + w7, Y1, X7 + w7, Y2)
        G.DrawLine(Pens.Silver, X8 + W8, Y1, X8 + W8, Y2)
        G.DrawLine(Pens.Silver, X9 + W9, Y1, X9 + W9, Y2)

    End Sub

End Class
