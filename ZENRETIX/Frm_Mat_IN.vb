Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

'Purchase entry ("material in"): records a purchase's lines into Material_Master.BIN, which the
'purchase report reads.
Public Class Frm_Mat_IN
    ''' <summary>
    ''' Holds the items from Item_Creation.BIN in the order they were added to cmb_item, so a combo
    ''' index picks the matching item here.
    ''' </summary>
    Dim Items As New ArrayList

    ''' <summary>
    ''' Stores one purchase line. All lines of one purchase repeat the same s_no, dated, Po_No and
    ''' Bill_Party, and every line of every purchase is kept in one serialized ArrayList.
    ''' </summary>
    <Serializable()> Public Structure Contact_Master
        Dim s_no As Integer
        Dim dated As Date
        Dim Po_No As String
        Dim Bill_Party As String
        Dim Item_Code As String
        Dim Item_Name As String
        Dim Qty As Double
        Dim Rate As Double
        Dim Amount As Double
    End Structure

    Private Sub Frm_Mat_IN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo lists party codes only, and the chosen text is stored as Bill_Party on save.
        For Each Party As frm_part_create.Contact In Read_File("Party_Creation.BIN")
            cmb_party.Items.Add(Party.Party_Code)
        Next
        ' The list is kept so that cmb_item's indexes line up with it for the rate lookup and for
        ' adding lines.
        Items = Read_File("Item_Creation.BIN")
        For Each Item As Frm_Item_Creation.Contact In Items
            cmb_item.Items.Add(Item.Code & " - " & Item.Item_Name)
        Next
        Set_Columns(Grid1, New String() {"S No", "Item Code", "Item Name", "Qty", "Rate", "Amount"}, New Integer() {700, 1800, 4000, 1300, 1500, 1800})
        ' Starts the form on a blank purchase with the next number by running the same code as the
        ' Add button.
        CMd_add_Click(CMd_add, New System.EventArgs())
    End Sub

    'A new purchase: the next purchase number, today's date, no lines.
    Private Sub CMd_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMd_add.Click
        Dim Last As Integer
        ' Last starts at 0, so with no saved lines the first purchase is 1. With numbers 3 and 7
        ' on file, the next is 8.
        For Each Line As Contact_Master In Read_File("Material_Master.BIN")
            If Line.s_no > Last Then Last = Line.s_no
        Next
        lbl_sno.Text = Last + 1
        msk_date.Value = Today
        TXT_PONO.Text = ""
        ' Leaves only the header row, so the purchase's lines are rows 1 to Rows-1.
        Grid1.Rows = 1
        cmb_party.Focus()
    End Sub

    Private Sub cmb_item_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_item.SelectedIndexChanged
        ' Fills in the item's price as a starting rate, which can still be edited before the line
        ' is added.
        If cmb_item.SelectedIndex >= 0 Then txt_rate.Text = CType(Items(cmb_item.SelectedIndex), Frm_Item_Creation.Contact).Price
    End Sub

    Private Sub Numeric_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_qty.KeyPress, txt_rate.KeyPress
        numericTextboxKeyPress(sender, e)
    End Sub

    Private Sub CMD_ADD_LINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_ADD_LINE.Click
        ' Val of blank text is 0, so an empty quantity is rejected as well as a zero or negative
        ' one.
        If cmb_item.SelectedIndex < 0 Or Val(txt_qty.Text) <= 0 Then
            MsgBox("Please choose an item and enter its quantity.", MsgBoxStyle.Exclamation, "Purchase Entry")
            cmb_item.Focus()
            Exit Sub
        End If
        Dim Item As Frm_Item_Creation.Contact = Items(cmb_item.SelectedIndex)
        ' The new row's index is also its S No. With two lines, Rows goes from 3 to 4 and the new
        ' row is row 3.
        Grid1.Rows = Grid1.Rows + 1
        Dim Row As Integer = Grid1.Rows - 1
        Grid1.set_TextMatrix(Row, 0, Row)
        Grid1.set_TextMatrix(Row, 1, Item.Code)
        Grid1.set_TextMatrix(Row, 2, Item.Item_Name)
        Grid1.set_TextMatrix(Row, 3, Val(txt_qty.Text))
        Grid1.set_TextMatrix(Row, 4, Val(txt_rate.Text))
        ' Stores the amount rounded to two places. For example, qty 2.5 at rate 3.333 gives 8.33,
        ' and save reads this rounded figure back.
        Grid1.set_TextMatrix(Row, 5, Format(Val(txt_qty.Text) * Val(txt_rate.Text), "0.00"))
        ' Only the quantity is cleared, so the rate stays for the next line.
        txt_qty.Text = ""
        cmb_item.Focus()
    End Sub

    Private Sub CMD_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Save.Click
        ' Rows below 2 means only the header row is present.
        If cmb_party.SelectedIndex < 0 Or Grid1.Rows < 2 Then
            MsgBox("Please choose the supplier and add at least one line.", MsgBoxStyle.Exclamation, "Purchase Entry")
            cmb_party.Focus()
            Exit Sub
        End If
        ' Reads the whole file, adds this purchase's lines, and rewrites everything below.
        Dim Lines As ArrayList = Read_File("Material_Master.BIN")
        For Row As Integer = 1 To Grid1.Rows - 1
            Dim Line As New Contact_Master
            ' Every line of the purchase gets the same purchase number from the label.
            Line.s_no = Val(lbl_sno.Text)
            Line.dated = msk_date.Value.Date
            Line.Po_No = TXT_PONO.Text
            Line.Bill_Party = cmb_party.Text
            Line.Item_Code = Grid1.get_TextMatrix(Row, 1)
            Line.Item_Name = Grid1.get_TextMatrix(Row, 2)
            Line.Qty = Val(Grid1.get_TextMatrix(Row, 3))
            Line.Rate = Val(Grid1.get_TextMatrix(Row, 4))
            Line.Amount = Val(Grid1.get_TextMatrix(Row, 5))
            Lines.Add(Line)
        Next
        ' File.Create empties the file. The list being written holds the earlier lines plus the
        ' new ones, so the older purchases are kept.
        Dim fs As FileStream = File.Create(str_path & "\Material_Master.BIN")
        Call New BinaryFormatter().Serialize(fs, Lines)
        fs.Close()
        MsgBox("Purchase " & lbl_sno.Text & " is saved.", MsgBoxStyle.Information, "Purchase Entry")
        ' Moves to the next purchase number, so saving again does not add the same lines twice.
        CMd_add_Click(CMd_add, New System.EventArgs())
    End Sub

    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub

    Private Sub Frm_Mat_IN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
