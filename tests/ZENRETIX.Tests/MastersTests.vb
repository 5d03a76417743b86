Imports System.IO

Public Class MastersTests

    <Fact>
    Public Sub Each_form_opens_from_the_main_windows_menu_inside_it()
        Ui.Run(Sub()
                   Using company As New TestCompany
                       Dim main As MDI = Program.Forms.MDI
                       Dim opened As Integer = 0
                       ' Every item of the four menus is clicked, except Select Company and Exit.
                       For Each menu As ToolStripMenuItem In {main.mnu_company, main.mnu_masters, main.mnu_transactions, main.mnu_reports}
                           For Each item As ToolStripMenuItem In menu.DropDownItems
                               If item Is main.mnu_select_company Or item Is main.mnu_exit Then Continue For
                               item.PerformClick()
                               opened += 1
                               ' Each click must add exactly one MDI child. A menu that opened
                               ' nothing, or opened a second window, would break this count.
                               Assert.Equal(opened, main.MdiChildren.Length)
                           Next
                       Next
                       ' The four menus hold 16 items between them, not counting the two that are
                       ' skipped.
                       Assert.Equal(16, opened)
                   End Using
               End Sub)
    End Sub

    ' Lists a master's records through Update and presses Delete, before and after picking the
    ' first row: only the picked record goes.
    Private Shared Sub Delete_First_Listed(ByVal update As Button, ByVal delete As Button, ByVal grid As AxMSFlexGridLib.AxMSFlexGrid, ByVal file As String)
        ' The first Delete is pressed before any row is picked, and it must leave the file as it
        ' was.
        Dim count As Integer = Read_File(file).Count
        update.PerformClick()
        delete.PerformClick()
        Assert.Equal(count, Read_File(file).Count)
        ' Row 1 is the first row after row 0; DoubleClick picks it, as a user would.
        grid.Row = 1
        DoubleClick(grid)
        delete.PerformClick()
        Assert.Equal(count - 1, Read_File(file).Count)
    End Sub

    <Fact>
    Public Sub Category_is_added_refused_twice_in_any_case_updated_and_deleted()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Dim f As Frm_Category_creation = Program.Forms.Frm_Category_creation
                       f.Show()
                       ' "BOOKS" differs from "Books" only in case, so the duplicate check is
                       ' expected to ignore case and keep two records.
                       For Each name As String In {"Books", "Toys", "BOOKS"}
                           f.CMd_add.PerformClick()
                           f.TXT_CATEGORY.Text = name
                           f.CMD_Save.PerformClick()
                       Next
                       Assert.Contains("already Exist", boxes.Last)
                       Assert.Equal(2, Read_File("Category_Creation.BIN").Count)
                       f.Cmd_Cancel.PerformClick()

                       f.cmd_update.PerformClick()
                       ' Row 2 is the second record saved, "Toys".
                       f.Grid1.Row = 2
                       DoubleClick(f.Grid1)
                       Assert.Equal("Toys", f.TXT_CATEGORY.Text)
                       f.TXT_CATEGORY.Text = "Games"
                       f.CMD_Save.PerformClick()
                       Dim list As ArrayList = Read_File("Category_Creation.BIN")
                       ' The edited record keeps its place: index 1, where Toys was.
                       Assert.Equal("Games", CType(list(1), Frm_Category_creation.Contact).Category_Name)

                       f.cmd_update.PerformClick()
                       f.cmd_delete.PerformClick()
                       Assert.Equal(2, Read_File("Category_Creation.BIN").Count)
                       f.Grid1.Row = 1
                       ' Enter on the grid is expected to pick the row as a double-click does.
                       Press(f.Grid1, Keys.Enter)
                       f.cmd_delete.PerformClick()
                       list = Read_File("Category_Creation.BIN")
                       Assert.Equal(1, list.Count)
                       ' Only Books, the picked first record, is removed; Games moves to index 0.
                       Assert.Equal("Games", CType(list(0), Frm_Category_creation.Contact).Category_Name)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Group_is_saved_an_empty_or_repeated_name_refused_and_deleted_once_picked()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Dim f As Frm_Group_Creation = Program.Forms.Frm_Group_Creation
                       f.Show()
                       ' The empty name raises the first box ("Required") and "retail" raises the
                       ' last, so only "Retail" is saved.
                       For Each name As String In {"", "Retail", "retail"}
                           f.CMd_add.PerformClick()
                           f.TXT_Group_NAME.Text = name
                           f.CMD_Save.PerformClick()
                       Next
                       Assert.Contains("Required", boxes.Texts(0))
                       Assert.Contains("already Exist", boxes.Last)
                       Assert.Equal(1, Read_File("Group_Creation.BIN").Count)

                       f.Cmd_Cancel.PerformClick()
                       Delete_First_Listed(f.cmd_update, f.cmd_delete, f.Grid1, "Group_Creation.BIN")
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub The_default_currency_reaches_Module1_moves_to_a_new_default_and_a_picked_currency_is_deleted()
        Ui.Run(Sub()
                   Using company As New TestCompany
                       Dim f As Frm_Currency_Creation = Program.Forms.Frm_Currency_Creation
                       ' The boxes on this form are answered with their OK button.
                       Using boxes As New Dialogs("OK")
                           f.Show()
                           For Each name As String In {"USD", "EUR"}
                               f.CMd_add.PerformClick()
                               f.txt_currency.Text = name
                               f.CheckBox1.Checked = True
                               f.CMD_Save.PerformClick()
                               ' Each save with the box checked makes that currency the default at
                               ' once.
                               Assert.Equal(name, Module1.default_currency)
                           Next
                       End Using
                       Dim list As ArrayList = Read_File("Currency_Creation.BIN")
                       ' Saving EUR as default clears USD's flag. The flags are stored as the
                       ' strings "0" and "1".
                       Assert.Equal("0", CType(list(0), Frm_Currency_Creation.Contact).Default_currency)
                       Assert.Equal("1", CType(list(1), Frm_Currency_Creation.Contact).Default_currency)
                       Assert.Equal("Currency: EUR", Program.Forms.MDI.lbl_currency.Text)

                       Using boxes As New Dialogs
                           ' The first listed currency, USD, is the one removed.
                           Delete_First_Listed(f.cmd_update, f.cmd_delete, f.Grid1, "Currency_Creation.BIN")
                       End Using
                       Assert.Equal("EUR", CType(Read_File("Currency_Creation.BIN")(0), Frm_Currency_Creation.Contact).Currency_name)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Item_is_saved_with_a_colour_picked_from_the_colour_list_and_a_repeated_code_refused()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Dim colours As Frm_Colour_Creation = Program.Forms.Frm_Colour_Creation
                       colours.Show()
                       ' No Add is pressed on the colour form; "red" repeats "Red" and is refused,
                       ' leaving two names in the list.
                       For Each name As String In {"Red", "Blue", "red"}
                           colours.TXT_NAME.Text = name
                           colours.CMD_Save.PerformClick()
                       Next
                       Assert.Contains("already Exist", boxes.Last)
                       Assert.Equal(2, colours.LST_NAMES.Items.Count)

                       Dim f As Frm_Item_Creation = Program.Forms.Frm_Item_Creation
                       f.Show()
                       For Each code As String In {"SH1", "sh1"}
                           f.CMd_add.PerformClick()
                           f.TXT_ITEM_NAME.Text = "Shirt"
                           f.TXT_ITEM_CODE.Text = code
                           f.TXT_PRICE.Text = "12.50"
                           f.TXT_CURRENCY.Text = "USD"
                           ' Typing into the colour box opens the Lister. "Bl" followed by Enter
                           ' is expected to choose Blue.
                           Type(f.TXT_COLOUR, "b"c)
                           Assert.True(f.Lister.Visible)
                           f.TXT_LIST.Text = "Bl"
                           Press(f.TXT_LIST, Keys.Enter)
                           Assert.Equal("Blue", f.TXT_COLOUR.Text)
                           f.CMD_Save.PerformClick()
                       Next
                       Assert.Contains("already Exist", boxes.Last)
                       f.Cmd_Cancel.PerformClick()
                       ' Delete pressed with no row picked must leave the one saved item.
                       f.cmd_update.PerformClick()
                       f.cmd_delete.PerformClick()
                       Dim items As ArrayList = Read_File("Item_Creation.BIN")
                       Assert.Equal(1, items.Count)
                       Assert.Equal("Blue", CType(items(0), Frm_Item_Creation.Contact).Colour)
                       ' The price text "12.50" is stored as the number 12.5.
                       Assert.Equal(12.5, CType(items(0), Frm_Item_Creation.Contact).Price)
                   End Using
               End Sub)
    End Sub

    ' Opens an item of the list through Update, as a user picks its row, and lets its picture load.
    Private Shared Sub Show_Item(ByVal f As Frm_Item_Creation, ByVal row As Integer)
        f.cmd_update.PerformClick()
        f.grid1.Row = row
        DoubleClick(f.grid1)
        ' Pumps messages for up to five seconds while the picture box still shows its
        ' InitialImage, so a picture loading in the background can finish. An empty picture box
        ' ends the wait at once.
        Dim waited As Date = Now.AddSeconds(5)
        While f.PictureBox1.Image IsNot Nothing AndAlso f.PictureBox1.Image Is f.PictureBox1.InitialImage AndAlso Now < waited
            Application.DoEvents()
        End While
    End Sub

    <Fact>
    Public Sub An_items_picture_is_shown_cleared_and_not_carried_to_an_item_without_one()
        Ui.Run(Sub()
                   Using company As New TestCompany, picture As New System.Drawing.Bitmap(8, 8)
                       ' Named after the company Id, so each test run writes its own file.
                       Dim cap As String = Path.Combine(Path.GetTempPath(), company.Id & ".png")
                       picture.Save(cap, System.Drawing.Imaging.ImageFormat.Png)
                       Seed("Item_Creation.BIN", New Frm_Item_Creation.Contact With {.Serial = 1, .Item_Name = "Cap", .Code = "C1", .Price = 3, .Currency = "USD", .Pic_Path = cap},
                                                 New Frm_Item_Creation.Contact With {.Serial = 2, .Item_Name = "Hat", .Code = "H1", .Price = 4, .Currency = "USD", .Pic_Path = ""})
                       Dim f As Frm_Item_Creation = Program.Forms.Frm_Item_Creation
                       f.Show()
                       Show_Item(f, 1)
                       ' A width of 8 shows that the picture from Pic_Path was loaded.
                       Assert.Equal(8, f.PictureBox1.Image.Width)
                       Show_Item(f, 2)
                       ' Hat has no picture, so the image must be cleared and not carried over
                       ' from Cap.
                       Assert.Null(f.PictureBox1.Image)

                       Show_Item(f, 1)
                       f.Tab1.SelectedIndex = 1
                       ' Every box is answered "No". The later save must still keep the record,
                       ' with its Pic_Path unchanged.
                       Using boxes As New Dialogs("No")
                           f.Button2.PerformClick()
                           Assert.Equal("Select Image of ITEM.", boxes.Texts(0))
                           f.cmd_delete.PerformClick()
                       End Using
                       f.TXT_ITEM_NAME.Text = "Cap2"
                       f.CMD_Save.PerformClick()
                       Dim kept As Frm_Item_Creation.Contact = CType(Read_File("Item_Creation.BIN")(0), Frm_Item_Creation.Contact)
                       Assert.Equal("Cap2", kept.Item_Name)
                       Assert.Equal(cap, kept.Pic_Path)

                       Show_Item(f, 1)
                       f.Tab1.SelectedIndex = 1
                       ' Button3 clears the picture; saving then stores an empty Pic_Path.
                       f.Button3.PerformClick()
                       Assert.Null(f.PictureBox1.Image)
                       f.CMD_Save.PerformClick()
                       Assert.Equal("", CType(Read_File("Item_Creation.BIN")(0), Frm_Item_Creation.Contact).Pic_Path)
                       ' Runs only when every assertion above passed; a failing test leaves the
                       ' PNG in the temp folder.
                       File.Delete(cap)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Party_is_saved_found_by_CHECK_PARTY_updated_and_a_repeated_code_refused()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Dim f As frm_part_create = Program.Forms.frm_part_create
                       f.Show()
                       For Each code As String In {"P1", "p1"}
                           f.CMd_add.PerformClick()
                           f.txt_code.Text = code
                           f.txt_name.Text = "Acme"
                           f.txt_address.Text = "5 Mill Road"
                           f.txt_city.Text = "Leeds"
                           f.txt_credit.Text = "500"
                           f.CMD_Save.PerformClick()
                       Next
                       Assert.Contains("already Exist", boxes.Last)
                       ' CHECK_PARTY also fills print_party and print_address. The address starts
                       ' with the street and city joined by a comma.
                       Assert.True(CHECK_PARTY("P1"))
                       Assert.Equal("Acme", print_party)
                       Assert.StartsWith("5 Mill Road,Leeds", print_address)
                       Assert.False(CHECK_PARTY("P2"))

                       f.Cmd_Cancel.PerformClick()
                       f.cmd_update.PerformClick()
                       Assert.True(f.GroupBox1.Visible)
                       f.Grid1.Row = 1
                       DoubleClick(f.Grid1)
                       f.txt_name.Text = "Acme Ltd"
                       f.CMD_Save.PerformClick()
                       Dim list As ArrayList = Read_File("Party_Creation.BIN")
                       Assert.Equal(1, list.Count)
                       Assert.Equal("Acme Ltd", CType(list(0), frm_part_create.Contact).Party_Name)
                       Assert.Equal(500.0, CType(list(0), frm_part_create.Contact).Credit_limit)

                       f.cmd_update.PerformClick()
                       ' No Row is set here; the pick uses the grid's current row.
                       DoubleClick(f.Grid1)
                       f.cmd_delete.PerformClick()
                       Assert.Equal(0, Read_File("Party_Creation.BIN").Count)
                   End Using
               End Sub)
    End Sub
End Class
