' Keeps a catalogue of inventory items as an ArrayList of Contact records, saved with
' BinaryFormatter to Item_Creation.BIN under str_path. Add, Save, Update and Delete each reload or
' rewrite that whole file rather than patching single records. Save appends when adding is True;
' otherwise it replaces the entry at currentcontact, which SHOW_RECORD sets from the grid row
' picked in the list frame. Colour, shade, category and currency come from a popup picker that
' reads lists saved by the other creation forms and narrows them by typed prefix. button_setting
' moves the toolbar through numbered states that follow this add, save, list, edit and delete
' cycle.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Holds the item list, the editing position and the picker state at class level, so the event
''' handlers below share them between calls.
''' </summary>
Public Class Frm_Item_Creation

#Region "                                                                     --------> GLOBAL VOIDS & VARIABLES <---------                                                                        "
    Dim nonNumberEntered As Boolean

    <Serializable()> _
    Public Structure Contact
        Public Serial As Integer
        Public Item_Name As String
        Public Code As String
        Public Colour As String
        Public Shade As String
        Public Category As String
        Public Price As Double
        Public Currency As String
        Public Description As String
        Public Item_Serial As String
        Public WarrentY As Integer
        Public Replacement_Cost As Double
        Public Weight As Double
        Public Warrenty_Notes As String
        Public Pic_Path As String

    End Structure
    ''' <summary>
    ''' In-memory copy of every item record. Add, Save and Update replace it with the file contents
    ''' before using it, and Delete works on it as it stands.
    ''' </summary>
    Dim MyContacts As New ArrayList
    ''' <summary>
    ''' Index into MyContacts of the record being edited. Save sets it from the index that Add
    ''' returns, SHOW_RECORD sets it from the grid row, and Delete reads and clamps it.
    ''' </summary>
    Dim currentcontact As Integer
    ''' <summary>
    ''' True makes Save append a new record; False makes Save overwrite the record at
    ''' currentcontact.
    ''' </summary>
    Dim adding As Boolean
    ''' <summary>
    ''' States: 1 adding, 2 just saved, 3 idle, 4 editing, 5 just deleted or listed with no record
    ''' picked yet. Any other value leaves every button as it is.
    ''' </summary>
    Public Sub button_setting(ByVal button_n0 As Integer)
        ' Any runtime error while switching buttons is shown in a critical message box titled with
        ' the error number, instead of being raised to the caller.
        On Error GoTo Err

        Select Case button_n0
            Case 1 'For Add Condition
                CMd_add.Enabled = False
                CMD_Save.Enabled = True
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = False
                cmd_delete.Enabled = False
                cmd_print.Enabled = False

            Case 2 'For Save Condition
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = True
                cmd_delete.Enabled = True
                cmd_print.Enabled = True
            Case 3 'For  New Condition
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = False
                cmd_update.Enabled = True
                cmd_delete.Enabled = False
                cmd_print.Enabled = False
            Case 4 'For  Edit Condition
                CMd_add.Enabled = False
                CMD_Save.Enabled = True
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = False
                cmd_delete.Enabled = True
                cmd_print.Enabled = False
            Case 5 'Deleted Condition
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = True
                cmd_delete.Enabled = False
                cmd_print.Enabled = False
        End Select
        Exit Sub
Err:
        MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)

    End Sub

    Private Sub Frm_Item_Creation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes layers in order: the picker popup first, then the record list frame, and
        ' only when neither is open does it ask before closing the form.
        If e.KeyCode = Keys.Escape Then
            If Lister.Visible = True Then
                Lister.Visible = False
            ElseIf frame2.Visible = True Then
                GO_BACK()
            Else
                If MsgBox("Are You Want To Exit ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                          "Brightline Inventory Management") = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            End If
        End If

    End Sub

#End Region
   
#Region "                                                                     --------> FORM LOADS<---------                                                                        "

    ''' <summary>
    ''' Highest Serial found in the file. The next new item gets max_no + 1, shown in lbl_sno.
    ''' </summary>
    Dim max_no As Integer

    Private Sub Frm_Item_Creation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        button_setting(3)
        adding = True

        Dim F As FileStream
        Dim Formatters As BinaryFormatter
        ' File.OpenRead throws if the file does not exist, so the file must be present before the
        ' form loads. A zero-length file skips deserializing and leaves MyContacts as the empty
        ' list it started as.
        F = File.OpenRead(str_path & "\Item_Creation.BIN")
        Formatters = New BinaryFormatter
        If F.Length > 0 Then
            MyContacts = CType(Formatters.Deserialize(F), ArrayList)
        End If
        Lister.Location = New Point(333, 70)
        frame2.Location = New Point(0, 36)
        Frame_Details.Location = New Point(1, 64)

        F.Close()
        Formatters = Nothing
        currentcontact = 0
        Dim MyContact As Contact
        ' With currentcontact starting at 0, the first pass reads index 0 and each later pass
        ' steps one further, so every record is visited. For serials 1, 4, 2 max_no ends at 4 and
        ' the next serial is 5.
        For i As Integer = 0 To MyContacts.Count - 1
            If i <> 0 And currentcontact < MyContacts.Count - 1 Then
                currentcontact += 1
            End If
            MyContact = CType(MyContacts(currentcontact), Contact)
            If (MyContact.Serial > max_no) Then
                max_no = MyContact.Serial
            End If
        Next
        grid_setting()
        lbl_sno.Text = max_no + 1

        ' Running the cancel handler clears and locks the entry panels and puts the toolbar into
        ' idle state 3.
        Cmd_Cancel_Click(Cmd_Cancel, New System.EventArgs())
    End Sub
#End Region

#Region "                                                                     --------> ADD EDIT DELETE SAVE BUTTON <---------                                                                        "

    Private Sub CMd_add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMd_add.Click

        clear_all()
        button_setting(1)
        TXT_ITEM_NAME.Focus()
        adding = True
        ' Resetting max_no means the new serial depends only on the serials currently in the file,
        ' not on a value left from an earlier pass.
        max_no = 0
        Dim F As FileStream
        Dim Formatters As BinaryFormatter
        F = File.OpenRead(str_path & "\Item_Creation.BIN")
        Formatters = New BinaryFormatter
        If F.Length > 0 Then
            MyContacts = CType(Formatters.Deserialize(F), ArrayList)
        End If
        Formatters = Nothing
        F.Close()
        Dim MyContact As Contact
        For i As Integer = 0 To MyContacts.Count - 1
            If i <> 0 And currentcontact < MyContacts.Count - 1 Then
                currentcontact += 1
            End If
            MyContact = CType(MyContacts(currentcontact), Contact)
            If (MyContact.Serial > max_no) Then
                max_no = MyContact.Serial

            End If
        Next
        lbl_sno.Text = max_no + 1

        ' Returns to the first tab and unlocks both entry panels so the new item can be typed in;
        ' adding is set to True so Save will append.
        Tab1.SelectedIndex = 0
        Panel1.Enabled = True
        Frame_Details.Enabled = True
        adding = True
        button_setting(1)
        TXT_ITEM_NAME.Focus()


    End Sub

    Private Sub CMD_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Save.Click

        ' Required fields are checked in this order. The first one that fails shows a message,
        ' moves focus to that box and stops the save.
        If TXT_ITEM_NAME.Text = "" Then
            MsgBox("Item Name Is Required.", MsgBoxStyle.Exclamation, "Brightline Inventory Management")
            TXT_ITEM_NAME.Focus()
            Exit Sub
        End If
        If TXT_ITEM_CODE.Text = "" Then
            MsgBox("Item Code is Required.", MsgBoxStyle.Exclamation, "Brightline Inventory Management")
            TXT_ITEM_CODE.Focus()
            Exit Sub
        End If
        ' Val reads only the leading number, so an empty box, text such as "abc", zero or a
        ' negative price all give a value of 0 or less and are rejected.
        If Val(TXT_PRICE.Text) <= 0 Then
            MsgBox("Please Enter Price.", MsgBoxStyle.Exclamation, "Brightline Inventory Management")
            TXT_PRICE.Focus()
            Exit Sub
        End If
        If TXT_CURRENCY.Text = "" Then
            MsgBox("Please Enter Currency Name.", MsgBoxStyle.Exclamation, "Brightline Inventory Management")
            TXT_CURRENCY.Focus()
            Exit Sub
        End If
        Dim MyContact As Contact
        MyContact = New Contact
        Dim F As FileStream
        Dim Formatters As BinaryFormatter

        ' Reloads the list so the duplicate check and the later write both start from what is on
        ' disk.
        F = File.OpenRead(str_path & "\Item_Creation.BIN")
        Formatters = New BinaryFormatter
        If F.Length > 0 Then
            MyContacts = CType(Formatters.Deserialize(F), ArrayList)
        End If
        Formatters = Nothing
        F.Close()
        Dim count As Integer
        count = 0

        Dim Mycntc As Contact
        ' Compares item codes case-insensitively against every record, skipping the record whose
        ' Serial equals lbl_sno. For example, if "ab12" is stored with serial 3, a new "AB12" with
        ' serial 5 is rejected, but re-saving serial 3 as "AB12" is allowed.
        For i As Integer = 0 To MyContacts.Count - 1
            If (i <> 0 And count < MyContacts.Count - 1) Then
                count += 1
            End If

            Mycntc = CType(MyContacts(count), Contact)
            If UCase(Mycntc.Code) = UCase(TXT_ITEM_CODE.Text) And Val(Mycntc.Serial) <> Val(lbl_sno.Text) Then
                MsgBox("Item is already Exist.", MsgBoxStyle.Exclamation, "Brightline Inventory Management")
                TXT_ITEM_CODE.Focus()
                Exit Sub
            End If
        Next

        MyContact = New Contact
        ' CInt needs lbl_sno to hold a number, which CMd_add or SHOW_RECORD put there before Save
        ' is enabled.
        MyContact.Serial = CInt(lbl_sno.Text)
        MyContact.Item_Name = TXT_ITEM_NAME.Text
        MyContact.Code = TXT_ITEM_CODE.Text
        MyContact.Colour = TXT_COLOUR.Text
        MyContact.Shade = TXT_SHADE.Text
        MyContact.Category = TXT_CATEGORY.Text
        MyContact.Currency = TXT_CURRENCY.Text
        MyContact.Price = Val(TXT_PRICE.Text)
        MyContact.Description = TXT_DESCIPTION.Text
        MyContact.Item_Serial = TXT_SERIAL_NO.Text
        MyContact.WarrentY = cmb_warrenty.Value
        MyContact.Replacement_Cost = Val(txt_replacement.Text)
        MyContact.Weight = Val(txt_weight.Text)
        MyContact.Warrenty_Notes = TXT_NOTES.Text
        ' Only the image file's path is stored, not the image itself, so the picture shows again
        ' only while that file still exists.
        MyContact.Pic_Path = Picture_Path

        ' ArrayList.Add returns the new element's index, so after appending, currentcontact points
        ' at the saved record. When editing, the record at currentcontact is overwritten in place.
        If adding Then
            currentcontact = MyContacts.Add(MyContact)
        Else
            MyContacts(currentcontact) = MyContact
        End If


        Dim FS As FileStream

        FS = Nothing
        ' File.Create truncates any existing file, so the whole list is written fresh. On the
        ' now-empty stream, seeking to the end leaves the position at 0.
        FS = File.Create(str_path & "\Item_Creation.BIN")
        FS.Seek(0, SeekOrigin.End)
        Formatters = New BinaryFormatter
        Formatters.Serialize(FS, MyContacts)

        FS.Close()
        Formatters = Nothing

        ' After a save, the toolbar moves to state 2 and both entry panels are locked until Add or
        ' a record pick unlocks them.
        button_setting(2)
        Panel1.Enabled = False
        Frame_Details.Enabled = False


    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        ' Returns the form to its idle state: fields and picture path cleared, list frame and
        ' picker hidden, panels locked, toolbar in state 3.
        clear_all()
        Tab1.SelectedIndex = 0
        Picture_Path = ""
        frame2.Visible = False
        Lister.Visible = False
        Panel1.Enabled = False
        Frame_Details.Enabled = False
        button_setting(3)

    End Sub

    Private Sub cmd_update_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_update.Click


        Dim MyContact As Contact

        Dim F As FileStream
        Dim Formatters As BinaryFormatter

        ' An empty file stops here with a message. A non-empty file replaces MyContacts with its
        ' contents before the grid is filled.
        F = File.OpenRead(str_path & "\Item_Creation.BIN")
        Formatters = New BinaryFormatter
        If F.Length > 0 Then
            MyContacts = CType(Formatters.Deserialize(F), ArrayList)
        Else
            F.Close()
            MsgBox("No Records for updation.", MsgBoxStyle.Exclamation, "Brightline Inventory Management")
            Exit Sub
        End If
        F.Close()
        Formatters = Nothing
        currentcontact = 0
        ' Keeps only the header row, so the loop below adds one grid row per record.
        grid1.Rows = 1
        If MyContacts.Count = 0 Then
            MsgBox("No Records Found .", MsgBoxStyle.Exclamation, "Brightline Inventory Management")
        Else
            ' Record index i goes to grid row i + 1 because row 0 is the header. Column 9 holds
            ' Serial, and columns 10 to 15 hold the remaining fields so SHOW_RECORD can refill the
            ' form from the grid without reading the file again.
            For i As Integer = 0 To MyContacts.Count - 1
                If i <> 0 And currentcontact < MyContacts.Count - 1 Then
                    currentcontact += 1
                End If
                grid1.Rows = grid1.Rows + 1
                MyContact = CType(MyContacts(currentcontact), Contact)
                grid1.TextMatrix(i + 1, 0) = i + 1
                grid1.TextMatrix(i + 1, 1) = MyContact.Item_Name
                grid1.TextMatrix(i + 1, 2) = MyContact.Code
                grid1.TextMatrix(i + 1, 3) = MyContact.Colour
                grid1.TextMatrix(i + 1, 4) = MyContact.Shade
                grid1.TextMatrix(i + 1, 5) = MyContact.Category
                grid1.TextMatrix(i + 1, 6) = Val(MyContact.Price)
                grid1.TextMatrix(i + 1, 7) = MyContact.Currency
                grid1.TextMatrix(i + 1, 8) = MyContact.Description
                grid1.TextMatrix(i + 1, 9) = MyContact.Serial
                grid1.TextMatrix(i + 1, 10) = MyContact.Item_Serial
                grid1.TextMatrix(i + 1, 11) = MyContact.WarrentY
                grid1.TextMatrix(i + 1, 12) = MyContact.Replacement_Cost
                grid1.TextMatrix(i + 1, 13) = MyContact.Weight
                grid1.TextMatrix(i + 1, 14) = MyContact.Warrenty_Notes
                grid1.TextMatrix(i + 1, 15) = MyContact.Pic_Path


            Next
            ' Showing the list puts the toolbar in state 5 and sets adding to False, so a record
            ' picked from the grid is saved back over its own entry.
            button_setting(5)
            adding = False
            Lister.Visible = False
            frame2.Visible = True

            grid1.Focus()
        End If

    End Sub

    Private Sub cmd_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_delete.Click


        If MsgBox("Are You Sure want to Delete ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                "Brightline Inventory Management") = MsgBoxResult.Yes Then
            ' After removal, an index equal to the new Count is pulled back to the last entry.
            ' With 3 records, deleting index 2 leaves 2 records and currentcontact 1. Deleting the
            ' only record leaves currentcontact at -1, which this check then refuses.
            If currentcontact > -1 Then
                MyContacts.RemoveAt(currentcontact)
                If currentcontact = MyContacts.Count Then
                    currentcontact = MyContacts.Count - 1
                End If
                clear_all()
            Else
                MsgBox("No selected contact to delete", MsgBoxStyle.Exclamation, "Brightline Inventory Management")

            End If

            Dim S As FileStream
            Dim Formatters As BinaryFormatter

            ' The file is rewritten from the in-memory list in both branches above, replacing its
            ' previous contents.
            S = File.Create(str_path & "\Item_Creation.BIN")
            S.Seek(0, SeekOrigin.End)
            Formatters = New BinaryFormatter 'Instantiate a BinaryFormatter Object   
            Formatters.Serialize(S, MyContacts) 'The ArraList is stored in FileStream 
            S.Close()
            Formatters = Nothing


            ' After a delete, the toolbar is left in state 5 and focus goes to Add.
            button_setting(5)

            CMd_add.Focus()

        End If
  
    End Sub

    Private Sub cmd_print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_print.Click

    End Sub

    Private Sub cmd_exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub

#End Region

#Region "                                                                     --------> TEXTBOX KEY DOWN & KEY_PRESSES <---------                                                                        "

    Private Sub TXT_ITEM_NAME_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_ITEM_NAME.KeyDown
        ' Enter acts like Tab, moving focus to the next control in tab order.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TXT_ITEM_NAME_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_ITEM_NAME.TextChanged

    End Sub

    Private Sub TXT_ITEM_CODE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_ITEM_CODE.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TXT_ITEM_CODE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_ITEM_CODE.TextChanged

    End Sub

    Private Sub TXT_COLOUR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_COLOUR.KeyDown
        ' Escape does nothing in this box; Enter jumps straight to the shade box.
        If e.KeyCode = Keys.Escape Then
        ElseIf e.KeyCode = Keys.Enter Then
            TXT_SHADE.Focus()
        End If

    End Sub

    Private Sub TXT_COLOUR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_COLOUR.KeyPress
        ' Any key typed into the colour box opens the picker and is swallowed, so the box can only
        ' be filled from the picker list.
        Adding_Colour_LIST()
        e.Handled = True
    End Sub

    Private Sub TXT_COLOUR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_COLOUR.TextChanged

    End Sub

    Private Sub TXT_SHADE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_SHADE.KeyDown
        If e.KeyCode = Keys.Escape Then
        ElseIf e.KeyCode = Keys.Enter Then
            TXT_CATEGORY.Focus()
        End If
    End Sub

    Private Sub TXT_SHADE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_SHADE.KeyPress
        Adding_Shade_LIST()

        e.Handled = True
    End Sub

    Private Sub TXT_SHADE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_SHADE.TextChanged

    End Sub

    Private Sub TXT_CATEGORY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_CATEGORY.KeyDown
        If e.KeyCode = Keys.Escape Then
        ElseIf e.KeyCode = Keys.Enter Then
            TXT_PRICE.Focus()
        End If

    End Sub

    Private Sub TXT_CATEGORY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_CATEGORY.KeyPress
        Adding_cATEGORY_LIST()

        e.Handled = True
    End Sub

    Private Sub TXT_CATEGORY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_CATEGORY.TextChanged

    End Sub

    Private Sub TXT_PRICE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_PRICE.KeyDown
        If e.KeyCode = Keys.Escape Then
        ElseIf e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TXT_PRICE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_PRICE.KeyPress

        Dim tb As TextBox = sender
        Dim c As Char = e.KeyChar
        ' A digit is kept only if the text with it appended still reads as a number. For "12.5",
        ' typing "7" gives "12.57" and is kept, while typing "." gives "12.5." and is dropped.
        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            e.Handled = Not IsNumeric(tb.Text & e.KeyChar)
        ElseIf e.KeyChar = "." Then
            If Not (tb.SelectedText = "." Or IsNumeric(tb.Text & e.KeyChar)) Then
                e.Handled = True
            End If
        ElseIf e.KeyChar = "-" Then
            ' A minus sign is accepted only with the caret at the start and no minus already
            ' there, so "-5" cannot get a second one.
            If (tb.SelectionStart <> 0) Or Strings.Left(tb.Text, 1) = "-" Then
                e.Handled = True
            End If
        Else
            ' Control characters such as Backspace pass through; any other character is dropped.
            If Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub TXT_PRICE_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_PRICE.LostFocus
        ' Normalises the price to two decimals when focus leaves the box. For example, 7 becomes
        ' "7.00" and 0.5 becomes ".50", because "#" prints no leading zero.
        TXT_PRICE.Text = Format((Val(TXT_PRICE.Text)), "#.00")
    End Sub

    Private Sub TXT_PRICE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_PRICE.TextChanged

    End Sub

    Private Sub TXT_CURRENCY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_CURRENCY.KeyDown
        If e.KeyCode = Keys.Escape Then
        ElseIf e.KeyCode = Keys.Enter Then
            TXT_DESCIPTION.Focus()
        End If
    End Sub

    Private Sub TXT_CURRENCY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_CURRENCY.KeyPress
        ADDING_CURRENCY_LIST()

        e.Handled = True
    End Sub

    Private Sub TXT_CURRENCY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_CURRENCY.TextChanged

    End Sub

    Private Sub TXT_DESCIPTION_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_DESCIPTION.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TXT_DESCIPTION_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_DESCIPTION.TextChanged

    End Sub
#End Region

#Region "                                                                         -------> OBJECTS VS FORM CALLING <------                                                                              "

    Private Sub CMD_ADD_SHADE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMD_ADD_SHADE.Click

        Frm_Shade_Creation.Show()

    End Sub
#End Region

#Region "                                                                   -----> GRID SETTING <-------                                                                                "

    ''' <summary>
    ''' Builds a 16-column grid with a single header row. Columns 0 to 8 are visible and titled, and
    ''' column 9 holds the serial.
    ''' </summary>
    Sub grid_setting()
        'Object. TextMatrix ( Row, Col )  =
        With grid1

            .Rows = 1
            .Cols = 16
            .TextMatrix(0, 0) = "S No"
            .ColWidth(0) = 600
            .TextMatrix(0, 1) = "Item Name"
            .ColWidth(1) = 3000
            .TextMatrix(0, 2) = "Item Code"
            .ColWidth(2) = 1800
            .TextMatrix(0, 3) = "Color"
            .ColWidth(3) = 2000
            .TextMatrix(0, 4) = "Shade"
            .ColWidth(4) = 2000
            .TextMatrix(0, 5) = "Category"
            .ColWidth(5) = 2000
            .TextMatrix(0, 6) = "Price"
            .ColWidth(6) = 2000
            .TextMatrix(0, 7) = "Currency"
            .ColWidth(7) = 2000
            .TextMatrix(0, 8) = "Description"
            .ColWidth(8) = 2000
            .TextMatrix(0, 9) = "ID"
            ' Columns 9 to 15 have zero width, so they are hidden but still carry the serial and
            ' detail fields that SHOW_RECORD reads back.
            .ColWidth(9) = 0
            .ColWidth(10) = 0
            .ColWidth(11) = 0
            .ColWidth(12) = 0
            .ColWidth(13) = 0
            .ColWidth(14) = 0
            .ColWidth(15) = 0


        End With

    End Sub

#End Region

#Region "                                                                  ----> PROJECT VARIABLES <---                                                                                  "
    Dim CTR As Integer
    Dim Selcter As Integer

    Private Sub CMD_ADD_COLOUR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMD_ADD_COLOUR.Click
        Frm_Colour_Creation.Show()
    End Sub

    Private Sub CMD_ADD_CATEGORY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMD_ADD_CATEGORY.Click
        Frm_Category_creation.Show()
    End Sub

    Private Sub CMD_ADD_CURRENCY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMD_ADD_CURRENCY.Click
        Frm_Currency_Creation.Show()

    End Sub
#End Region

#Region "                                                                         -------> CLEAR ALL BLANK <------                                                                              "

    ''' <summary>
    ''' Empties every entry control, clears the picture and its stored path, and sets the warranty
    ''' value to 0, so nothing from the previous record is carried into the next save.
    ''' </summary>
    Sub clear_all()
        lbl_sno.Text = ""
        TXT_SERIAL_NO.Text = ""
        TXT_ITEM_CODE.Text = ""
        TXT_ITEM_NAME.Text = ""
        TXT_COLOUR.Text = ""
        TXT_SHADE.Text = ""
        TXT_CATEGORY.Text = ""
        TXT_PRICE.Text = ""
        TXT_CURRENCY.Text = ""
        TXT_DESCIPTION.Text = ""
        txt_weight.Text = ""
        txt_replacement.Text = ""
        TXT_NOTES.Text = ""
        cmb_warrenty.Value = 0
        Picture_Path = ""

        PictureBox1.Image = Nothing

    End Sub
#End Region

#Region " ======== ADDING COLOUR LIST ===================== "
    ''' <summary>
    ''' Fills ListBox1 with colour names from Color_Creation.BIN, using the record type of the
    ''' colour creation form. It then opens the picker with Selcter 1 so a chosen entry goes back to
    ''' TXT_COLOUR.
    ''' </summary>
    Sub Adding_Colour_LIST()
        Dim S As Integer
        Dim MyContact As Frm_Colour_Creation.Contact
        ' This local list shadows the item list field, so loading colours leaves the item records
        ' untouched.
        Dim MyContacts As New ArrayList
        Dim Formatters As BinaryFormatter
        ListBox1.Items.Clear()
        Dim fs As FileStream
        fs = File.OpenRead(str_path & "\Color_Creation.BIN")
        Formatters = New BinaryFormatter 'Instantiate a BinaryFormatter Object
        If fs.Length > 0 Then
            MyContacts = CType(Formatters.Deserialize(fs), ArrayList)
        End If
        fs.Close()
        Formatters = Nothing
        For i As Integer = 0 To MyContacts.Count - 1

            If i <> 0 Then
                S = S + 1
            End If

            MyContact = CType(MyContacts(S), Frm_Colour_Creation.Contact)
            ListBox1.Items.Add(MyContact.Color_Name)

        Next
        Lister.Visible = True
        ' Setting TXT_LIST.Text raises its TextChanged handler, which searches ListBox1 and
        ' selects the match before the search box takes focus with the caret at the end.
        TXT_LIST.Text = TXT_COLOUR.Text
        Selcter = 1
        TXT_LIST.SelectionStart = Len(TXT_COLOUR.Text)
        TXT_LIST.Focus()

    End Sub

#End Region

#Region "              ADDING SHADE LIST========================================== "

    Sub Adding_Shade_LIST()
        Dim S As Integer
        Dim MyContact As Frm_Shade_Creation.Contact
        Dim MyContacts As New ArrayList

        Dim Formatters As BinaryFormatter

        ListBox1.Items.Clear()

        Dim fs As FileStream
        fs = File.OpenRead(str_path & "\Shade_Creation.BIN")
        Formatters = New BinaryFormatter 'Instantiate a BinaryFormatter Object
        If fs.Length > 0 Then
            MyContacts = CType(Formatters.Deserialize(fs), ArrayList)
        End If
        fs.Close()
        Formatters = Nothing

        For i As Integer = 0 To MyContacts.Count - 1

            If i <> 0 Then
                S = S + 1
            End If

            MyContact = CType(MyContacts(S), Frm_Shade_Creation.Contact)
            ListBox1.Items.Add(MyContact.Shade_Name)
        Next
        Lister.Visible = True
        ' Setting a list box's Text selects the entry with that exact text when one exists.
        ListBox1.Text = TXT_SHADE.Text
        Selcter = 2
        TXT_LIST.SelectionStart = Len(TXT_SHADE.Text)
        TXT_LIST.Focus()
    End Sub

#End Region

#Region "               LIST BOX KEY DOWN AND KEY PRESS========================= "
    Private Sub TXT_LIST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_LIST.KeyDown
        On Error GoTo Err
        ' Up or Down moves focus into the list, selecting the entry index CTR last found by the
        ' search.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            If ListBox1.Items.Count <> 0 Then
                ListBox1.Focus()
                ListBox1.SelectedIndex = CTR
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            SHOW_VALUE()
        End If
        Exit Sub
Err:
        MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
    End Sub

    Private Sub TXT_LIST_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_LIST.KeyPress


    End Sub

    Private Sub TXT_LIST_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_LIST.TextChanged

        Dim S As String
        S = TXT_LIST.Text
        ' Tries an exact match first and then a prefix match, scrolling to and selecting whichever
        ' is found. Label10 stays hidden while a match exists.
        CTR = ListBox1.FindStringExact(S)

        If CTR >= 0 Then
            ListBox1.TopIndex = CTR
            ListBox1.SelectedIndex = CTR
            Label10.Visible = False
        Else
            CTR = ListBox1.FindString(S)
            If CTR >= 0 Then
                ListBox1.TopIndex = CTR
                ListBox1.SelectedIndex = CTR
                Label10.Visible = False
            Else
                ' When nothing matches, the last typed character is removed. That change raises
                ' this handler again, so trimming repeats until a prefix matches. For example,
                ' with "Red" and "Rose" listed, "Rox" is trimmed to "Ro", which selects "Rose".
                removefromlast()
                Beep()
                Label10.Visible = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hides the picker as soon as focus leaves it.
    ''' </summary>
    Private Sub Lister_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lister.Leave
        Lister.Visible = False

    End Sub

    ''' <summary>
    ''' Copies the selected entry into the field chosen by Selcter (1 colour, 2 shade, 3 category, 4
    ''' currency) and moves focus to the next field in entry order. Any other Selcter value only
    ''' hides the picker.
    ''' </summary>
    Sub SHOW_VALUE()
        Lister.Visible = False
        Select Case Selcter
            Case 1 ' COLOUR
                TXT_COLOUR.Text = ListBox1.Text
                TXT_SHADE.Focus()
            Case 2
                TXT_SHADE.Text = ListBox1.Text
                TXT_CATEGORY.Focus()
            Case 3
                TXT_CATEGORY.Text = ListBox1.Text
                TXT_PRICE.Focus()
            Case 4
                TXT_CURRENCY.Text = ListBox1.Text
                TXT_DESCIPTION.Focus()
        End Select
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        SHOW_VALUE()
    End Sub

    Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            SHOW_VALUE()
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Drops one character from the end of the search text and keeps the caret at the end. Beeps
    ''' instead when the text is already empty.
    ''' </summary>
    Sub removefromlast()
        If TXT_LIST.Text <> "" Then
            TXT_LIST.Text = Strings.Left(TXT_LIST.Text, Len(TXT_LIST.Text) - 1)
            TXT_LIST.SelectionStart = Len(TXT_LIST.Text)
        Else
            Beep()
        End If

    End Sub

#End Region

#Region " ======== ADDING CATEGORY LIST ===================== "
    Sub Adding_cATEGORY_LIST()
        Dim S As Integer
        Dim MyContact As Frm_Category_creation.Contact
        Dim MyContacts As New ArrayList
        Dim Formatters As BinaryFormatter
        ListBox1.Items.Clear()
        Dim fs As FileStream
        fs = File.OpenRead(str_path & "\Category_Creation.BIN")
        Formatters = New BinaryFormatter 'Instantiate a BinaryFormatter Object
        If fs.Length > 0 Then
            MyContacts = CType(Formatters.Deserialize(fs), ArrayList)
        End If
        fs.Close()
        Formatters = Nothing

        For i As Integer = 0 To MyContacts.Count - 1

            If i <> 0 Then
                S = S + 1
            End If

            MyContact = CType(MyContacts(S), Frm_Category_creation.Contact)
            ListBox1.Items.Add(MyContact.Category_Name)

        Next
        Lister.Visible = True
        ListBox1.Text = TXT_CATEGORY.Text
        Selcter = 3
        TXT_LIST.SelectionStart = Len(TXT_CATEGORY.Text)
        TXT_LIST.Focus()


    End Sub

#End Region

    Dim Picture_Path As String
#Region " ======== ADDING CURRENCY LIST ===================== "
    Sub ADDING_CURRENCY_LIST()
        Dim S As Integer
        Dim MyContact As Frm_Currency_Creation.Contact
        Dim MyContacts As New ArrayList

        Dim Formatters As BinaryFormatter
        ListBox1.Items.Clear()
        Dim fs As FileStream
        fs = File.OpenRead(str_path & "\Currency_Creation.BIN")
        Formatters = New BinaryFormatter 'Instantiate a BinaryFormatter Object
        If fs.Length > 0 Then
            MyContacts = CType(Formatters.Deserialize(fs), ArrayList)
        End If
        fs.Close()
        Formatters = Nothing
        For i As Integer = 0 To MyContacts.Count - 1

            If i <> 0 Then
                S = S + 1
            End If

            MyContact = CType(MyContacts(S), Frm_Currency_Creation.Contact)

            ListBox1.Items.Add(MyContact.Currency_name)

        Next
        Lister.Visible = True
        ListBox1.Text = TXT_CURRENCY.Text
        Selcter = 4
        TXT_LIST.SelectionStart = Len(TXT_CURRENCY.Text)
        TXT_LIST.Focus()

    End Sub

#End Region

#Region " ========== CHECK_DECIMAL ============="
    Sub CHECK_DECIMAL()
        ' InStr returns 0 when the price has no ".", and 0 compares equal to False, so the flag is
        ' cleared only in that case.
        If InStr(TXT_PRICE.Text, ".") = False Then
            nonNumberEntered = False

        End If
    End Sub

#End Region

#Region " ============ GRID SHOW RECORD =================== "


    Private Sub grid1_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid1.DblClick
        SHOW_RECORD()
    End Sub

    Private Sub grid1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid1.Enter
    End Sub

    ''' <summary>
    ''' Loads the selected grid row into the form, reading the serial from column 9 and the hidden
    ''' detail fields from columns 10 to 15. It then unlocks editing with adding set to False and
    ''' the toolbar in state 4.
    ''' </summary>
    Sub SHOW_RECORD()
        lbl_sno.Text = grid1.TextMatrix(grid1.Row, 9)
        TXT_ITEM_NAME.Text = grid1.TextMatrix(grid1.Row, 1)
        TXT_ITEM_CODE.Text = grid1.TextMatrix(grid1.Row, 2)
        TXT_COLOUR.Text = grid1.TextMatrix(grid1.Row, 3)
        TXT_SHADE.Text = grid1.TextMatrix(grid1.Row, 4)
        TXT_CATEGORY.Text = grid1.TextMatrix(grid1.Row, 5)
        ' Val then Format re-reads the stored price text as a number, allowing at most two
        ' decimals.
        TXT_PRICE.Text = Format(Val(grid1.TextMatrix(grid1.Row, 6)), "#.##")
        TXT_CURRENCY.Text = grid1.TextMatrix(grid1.Row, 7)
        TXT_DESCIPTION.Text = grid1.TextMatrix(grid1.Row, 8)
        TXT_SERIAL_NO.Text = grid1.TextMatrix(grid1.Row, 10)
        ' CInt needs column 11 to hold a whole number, which cmd_update wrote there from WarrentY.
        cmb_warrenty.Value = CInt(grid1.TextMatrix(grid1.Row, 11))
        txt_replacement.Text = grid1.TextMatrix(grid1.Row, 12)
        txt_weight.Text = grid1.TextMatrix(grid1.Row, 13)
        TXT_NOTES.Text = grid1.TextMatrix(grid1.Row, 14)

        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        Picture_Path = grid1.TextMatrix(grid1.Row, 15)
        PictureBox1.Image = Nothing
        ' The old image is cleared first, then the picture box loads the stored path.
        PictureBox1.ImageLocation = Picture_Path

        frame2.Visible = False
        ' Grid rows start at 1 below the header, so row 3 maps to list index 2. Save uses this
        ' index to overwrite the right record.
        currentcontact = grid1.Row - 1
        Frame_Details.Enabled = True
        Panel1.Enabled = True
        TXT_ITEM_NAME.Focus()
        adding = False
        button_setting(4)


    End Sub

    Private Sub grid1_KeyDownEvent(ByVal sender As Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_KeyDownEvent) Handles grid1.KeyDownEvent
        ' Enter on the grid opens the current row, the same as a double-click.
        If e.keyCode = Keys.Enter Then
            SHOW_RECORD()
        End If
    End Sub
#End Region

#Region " =============== GO TO BACK =========================== "
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        GO_BACK()
    End Sub

    ''' <summary>
    ''' Closes the record list and returns the toolbar to idle state 3 without changing the fields.
    ''' </summary>
    Sub GO_BACK()
        frame2.Visible = False
        button_setting(3)

    End Sub
#End Region

#Region "   =========== TAB PAGE ============ "

    Private Sub Tab1_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles Tab1.Selected
        ' Only one of the two panels is visible at a time: tab 0 shows Panel1 and tab 1 shows
        ' Frame_Details. The simulated Tab then moves focus into the page just shown.
        Select Case Tab1.SelectedIndex
            Case 0
                Panel1.Visible = True
                Frame_Details.Visible = False
                SendKeys.Send("{TAB}")
            Case 1
                Panel1.Visible = False
                Frame_Details.Visible = True
                SendKeys.Send("{TAB}")

        End Select
    End Sub
#End Region

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

        On Error GoTo Err
        ' The dialog offers BMP, JPG and GIF filters plus an all-files choice.
        OFD1.Filter = "BMP FILES(*.bmp)|*.bmp|JPG FILES(*.Jpg)|*.jpg|GIF FILES(*.gif)|*.gif|All Files(*.*)|*.*"
        OFD1.Title = "Select Image of ITEM."

        If OFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.ImageLocation = OFD1.FileName
        ' The chosen path is shown right away and kept in Picture_Path, which Save writes into the
        ' record's Pic_Path.
        Picture_Path = OFD1.FileName
        OFD1.DefaultExt = Application.StartupPath

        Exit Sub
Err:
        ' Errors from the dialog or from loading the image are shown in a message box with the
        ' error text as both message and title.
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, Err.Description)
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Removes the picture and its path, so the next save stores no image for the item.
        PictureBox1.Image = Nothing
        Picture_Path = ""
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_SERIAL_NO.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_SERIAL_NO.TextChanged

    End Sub

    Private Sub txt_replacement_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_replacement.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub



    Private Sub txt_replacement_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_replacement.KeyPress
        Dim tb As TextBox = sender
        Dim c As Char = e.KeyChar
        ' Uses the same keystroke rules as the price box, keeping the replacement cost a possibly
        ' negative decimal number.
        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            e.Handled = Not IsNumeric(tb.Text & e.KeyChar)
        ElseIf e.KeyChar = "." Then
            If Not (tb.SelectedText = "." Or IsNumeric(tb.Text & e.KeyChar)) Then
                e.Handled = True
            End If
        ElseIf e.KeyChar = "-" Then
            If (tb.SelectionStart <> 0) Or Strings.Left(tb.Text, 1) = "-" Then
                e.Handled = True
            End If
        Else
            If Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_replacement_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_replacement.LostFocus
        ' Normalises the replacement cost to two decimals on leaving the box, the same way as the
        ' price.
        txt_replacement.Text = Format((Val(txt_replacement.Text)), "#.00")
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_replacement.TextChanged

    End Sub

    Private Sub lbl_item_creation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_item_creation.Click

    End Sub

    Private Sub txt_weight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_weight.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_weight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_weight.KeyPress
        Dim tb As TextBox = sender
        Dim c As Char = e.KeyChar
        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            e.Handled = Not IsNumeric(tb.Text & e.KeyChar)
        ElseIf e.KeyChar = "." Then
            If Not (tb.SelectedText = "." Or IsNumeric(tb.Text & e.KeyChar)) Then
                e.Handled = True
            End If
        ElseIf e.KeyChar = "-" Then
            If (tb.SelectionStart <> 0) Or Strings.Left(tb.Text, 1) = "-" Then
                e.Handled = True
            End If
        Else
            If Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_weight_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_weight.LostFocus
        ' Weight is normalised to three decimals when focus leaves the box, so 2.5 becomes
        ' "2.500".
        txt_weight.Text = Format((Val(txt_weight.Text)), "#.000")
    End Sub

    Private Sub txt_weight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_weight.TextChanged

    End Sub
End Class
