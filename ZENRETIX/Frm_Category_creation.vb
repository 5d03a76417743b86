''' <summary>
''' Maintains a list of categories (serial number, name, description) stored as a binary-serialized
''' ArrayList of Contact values in Category_Creation.BIN under str_path. Most actions first reload
''' that file into MyContacts, so the file is the source of truth. Add computes the next serial
''' number, Update lists every record in Grid1, and picking a grid row loads it for editing. Save
''' checks for duplicates, then appends or replaces and rewrites the whole file. The shared fields
''' adding and currentContact carry the chosen record from the grid to Save or Delete, and
''' button_setting switches button states between these steps.
''' </summary>
Public Class Frm_Category_creation
    ''' <summary>
    ''' MyContacts holds the records as last read from or written to disk; currentContact indexes
    ''' into it and tells Save which entry to replace and Delete which one to remove.
    ''' </summary>
    Dim MyContacts As New ArrayList, currentContact As Integer
    ''' <summary>
    ''' When True, Save appends a new record; when False, it overwrites MyContacts(currentContact).
    ''' Only cmd_update_Click and display_record set it False.
    ''' </summary>
    Dim adding As Boolean
    ''' <summary>
    ''' The structure must be serializable because BinaryFormatter writes the ArrayList together
    ''' with the Contact values it contains.
    ''' </summary>
    <Serializable()> _
    Public Structure Contact
        Dim S_NO As Integer
        Dim Category_Name As String
        Dim Description As String
    End Structure
    ''' <summary>
    ''' Modes: 1 entering a new record (Save and Cancel only), 2 after saving, 3 idle, 4 editing a
    ''' picked record (Save, Cancel, Delete), 5 grid shown. Any other number leaves the buttons as
    ''' they are.
    ''' </summary>
    Public Sub button_setting(ByVal button_n0 As Integer)
        ' Any runtime error here is shown as a message box instead of propagating.
        On Error GoTo Errmsg
        Select Case button_n0
            Case 1
                CMd_add.Enabled = False
                CMD_Save.Enabled = True
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = False
                cmd_delete.Enabled = False
            Case 2
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = True
                cmd_delete.Enabled = True
            Case 3
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = False
                cmd_update.Enabled = True
                cmd_delete.Enabled = False
            Case 4
                CMd_add.Enabled = False
                CMD_Save.Enabled = True
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = False
                cmd_delete.Enabled = True
            Case 5
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = True
                cmd_delete.Enabled = False

        End Select
        Exit Sub
Errmsg:
        MsgBox(Err.Description)
    End Sub
    Private Sub Frm_Category_creation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            ' Escape first hides the selection grid; only when the grid is already hidden does it
            ' offer to close the form.
            If GroupBox1.Visible = True Then
                GroupBox1.Visible = False
            Else
                If MsgBox("Do You Want To Exit ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Northwind Inventory Management") = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            End If
        End If

    End Sub
    Private Sub Frm_Category_creation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        button_setting(3)
        ' The Cancel handler clears the inputs, hides the grid and puts the buttons in idle mode
        ' before the file is read.
        Call Cmd_Cancel_Click(Cmd_Cancel, New System.EventArgs())
        GroupBox1.Location = New System.Drawing.Point(0, 38)
        Call Grid_setting()
        adding = True
        Dim reader As System.IO.FileStream
        ' OpenRead needs the file to exist. An existing but empty file is treated as no records,
        ' because a zero Length converts to False.
        reader = System.IO.File.OpenRead(str_path & "\Category_Creation.BIN")
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If reader.Length Then
            MyContacts = DirectCast(bf.Deserialize(reader), ArrayList)
        End If
        reader.Close()
        bf = Nothing
        currentContact = 0
        Dim max_no, i As Integer
        For i = 0 To MyContacts.Count - 1
            ' Because the step is skipped only for i = 0, currentContact follows i exactly (0, 1,
            ' 2 …), so every record is visited once.
            If (i <> 0) And (currentContact < MyContacts.Count - 1) Then currentContact += 1
            Dim entry As Contact
            entry = DirectCast(MyContacts(currentContact), Contact)
            ' Finds the highest serial number. For serials 1, 4 and 2 the maximum is 4, so the
            ' label shows 5; an empty list gives 1.
            If (entry.S_NO > max_no) Then
                max_no = entry.S_NO
            End If
        Next
        LBL_sNO.Text = max_no + 1
    End Sub
    Private Sub CMd_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMd_add.Click

        adding = True
        TXT_CATEGORY.Text = ""
        GroupBox1.Visible = False
        TXT_DESCRIPTION.Text = ""
        Panel1.Enabled = True
        button_setting(1)
        TXT_CATEGORY.Focus()
        Dim reader As System.IO.FileStream
        ' Reloading here means the suggested serial number reflects what is saved on disk, not
        ' unsaved in-memory changes.
        reader = System.IO.File.OpenRead(str_path & "\Category_Creation.BIN")
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If reader.Length Then
            MyContacts = DirectCast(bf.Deserialize(reader), ArrayList)
        End If
        reader.Close()
        bf = Nothing
        currentContact = 0
        Dim max_no, i As Integer
        For i = 0 To MyContacts.Count - 1
            If (i <> 0) And (currentContact < MyContacts.Count - 1) Then currentContact += 1
            Dim entry As Contact
            entry = DirectCast(MyContacts(currentContact), Contact)
            If (entry.S_NO > max_no) Then
                max_no = entry.S_NO
            End If
        Next
        LBL_sNO.Text = max_no + 1
    End Sub
    Private Sub CMD_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Save.Click
        ' Only a completely empty name is rejected; a name made only of spaces passes.
        If TXT_CATEGORY.Text = "" Then
            MsgBox("A Category Name is Required.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Northwind Inventory Management")
            TXT_CATEGORY.Focus()
            Exit Sub
        End If
        Dim entry As New Contact
        Dim reader As System.IO.FileStream
        reader = System.IO.File.OpenRead(str_path & "\Category_Creation.BIN")
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If reader.Length Then
            MyContacts = DirectCast(bf.Deserialize(reader), ArrayList)
        End If
        bf = Nothing
        reader.Close()
        Dim i As Integer, IntX As Integer
        For i = 0 To MyContacts.Count - 1
            If (i <> 0) And (IntX < MyContacts.Count - 1) Then IntX += 1
            entry = DirectCast(MyContacts(IntX), Contact)
            ' The comparison ignores case. A match is allowed only when its serial equals the
            ' label, which is the record being edited. Example: a new entry "tools" with label 5
            ' is rejected if "Tools" exists with serial 3.
            If UCase(entry.Category_Name) = UCase(TXT_CATEGORY.Text) And Val(entry.S_NO) <> Val(LBL_sNO.Text) Then
                MsgBox("Category is already Exist.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Northwind Inventory Management")
                TXT_CATEGORY.Focus()
                Exit Sub
            End If
        Next
        ' Resets the structure to default values before it is filled from the form.
        entry = Nothing
        entry.Category_Name = TXT_CATEGORY.Text
        entry.S_NO = LBL_sNO.Text
        entry.Description = TXT_DESCRIPTION.Text
        If adding Then
            ' ArrayList.Add returns the new index, so after an append currentContact points at the
            ' record just saved.
            currentContact = MyContacts.Add(entry)
        Else
            MyContacts(currentContact) = entry
        End If
        button_setting(2)
        Dim writer As System.IO.FileStream
        ' File.Create truncates the file, so the whole list is rewritten every time; seeking to
        ' the end of the empty stream stays at position 0.
        writer = System.IO.File.Create(str_path & "\Category_Creation.BIN")
        writer.Seek(0, IO.SeekOrigin.End)
        bf = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        bf.Serialize(writer, MyContacts)
        writer.Close()
        bf = Nothing
        Panel1.Enabled = False
    End Sub
    ''' <summary>
    ''' Cancel also sets adding back to True, so the next Save appends unless a grid row is picked
    ''' again.
    ''' </summary>
    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Panel1.Enabled = False
        GroupBox1.Visible = False
        TXT_CATEGORY.Text = ""
        TXT_DESCRIPTION.Text = ""
        button_setting(3)
        adding = True
    End Sub
    Private Sub cmd_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_update.Click
        Dim reader As System.IO.FileStream
        reader = System.IO.File.OpenRead(str_path & "\Category_Creation.BIN")
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If reader.Length Then
            MyContacts = DirectCast(bf.Deserialize(reader), ArrayList)
        Else
            reader.Close()
            MsgBox("No Records for Updation.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Northwind Inventory Management")
            Exit Sub
        End If
        reader.Close()
        bf = Nothing
        currentContact = 0
        ' Keeps only the header row; the loop adds one row per record.
        Grid1.Rows = 1
        If MyContacts.Count = 0 Then
            MsgBox("No Records Found for Updation.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Northwind Inventory Management")
            Exit Sub
        End If
        Dim entry As Contact
        Dim i As Integer
        For i = 0 To MyContacts.Count - 1
            If (i <> 0) And (currentContact < MyContacts.Count - 1) Then currentContact += 1
            Grid1.Rows = Grid1.Rows + 1
            entry = DirectCast(MyContacts(currentContact), Contact)
            ' Grid row i+1 shows record i. Column 0 shows the display number i+1 and the hidden
            ' column 3 holds the real serial, so row order matches the list index.
            Grid1.set_TextMatrix(i + 1, 0, i + 1)
            Grid1.set_TextMatrix(i + 1, 1, entry.Category_Name)
            Grid1.set_TextMatrix(i + 1, 2, entry.Description)
            Grid1.set_TextMatrix(i + 1, 3, entry.S_NO)
        Next
        button_setting(5)
        ' After this, Save replaces a record instead of appending, once a row is picked.
        adding = False
        Me.GroupBox1.Visible = True
        Grid1.Focus()
        button_setting(5)
        GroupBox1.Visible = True
    End Sub
    Private Sub cmd_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_delete.Click
        If MsgBox("Are You Sure want to Delete ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Want to Delete ?") = MsgBoxResult.Yes Then
            ' Removes the record at currentContact from the list as last loaded, then clamps the
            ' index. Example: with 3 records, deleting index 2 leaves a count of 2, so
            ' currentContact becomes 1.
            If currentContact > -1 Then
                MyContacts.RemoveAt(currentContact)
                If currentContact = MyContacts.Count Then currentContact = MyContacts.Count - 1
                TXT_CATEGORY.Text = ""
                TXT_DESCRIPTION.Text = ""
            Else
                MsgBox("No selected contact to delete")
            End If
            ' The file is rewritten even when nothing was removed.
            Dim writer As System.IO.FileStream
            writer = System.IO.File.Create(str_path & "\Category_Creation.BIN")
            writer.Seek(0, IO.SeekOrigin.End)
            Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            bf.Serialize(writer, MyContacts)
            writer.Close()
            bf = Nothing
            button_setting(5)
        End If
    End Sub
    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub
    Private Sub TXT_CATEGORY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_CATEGORY.KeyDown
        ' Enter acts like Tab and moves focus to the next control.
        If e.KeyCode = Keys.Enter Then System.Windows.Forms.SendKeys.Send("{TAB}")
    End Sub
    Private Sub TXT_CATEGORY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_CATEGORY.TextChanged

    End Sub
    Private Sub TXT_DESCRIPTION_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_DESCRIPTION.KeyDown
        If e.KeyCode = Keys.Enter Then System.Windows.Forms.SendKeys.Send("{TAB}")
    End Sub
    Private Sub TXT_DESCRIPTION_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_DESCRIPTION.TextChanged

    End Sub
    ''' <summary>
    ''' Sets up a three-column layout without the hidden serial column that Grid_setting adds.
    ''' </summary>
    Public Sub GRID1_SETTING()
        Grid1.Rows = 2
        Grid1.Cols = 3
        Grid1.set_TextMatrix(0, 0, "S No")
        Grid1.set_TextMatrix(0, 1, "Category Name")
        Grid1.set_TextMatrix(0, 2, "Category Description")
        Grid1.set_ColWidth(0, 500)
        Grid1.set_ColWidth(1, 6000)
        Grid1.set_ColWidth(2, 5000)

    End Sub
    Private Sub CMD_BACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_BACK.Click
        Me.GroupBox1.Visible = False
        button_setting(3)
    End Sub
    Private Sub Grid1_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid1.DblClick
        display_record()
    End Sub
    Private Sub Grid1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid1.Enter

    End Sub
    ''' <summary>
    ''' Enter in the grid picks the current row, just like a double-click.
    ''' </summary>
    Private Sub Grid1_KeyDownEvent(ByVal sender As Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_KeyDownEvent) Handles Grid1.KeyDownEvent
        If e.keyCode = Keys.Enter Then
            display_record()
        End If
    End Sub
    Public Sub display_record()
        ' The hidden column 3 gives back the record's real serial; the duplicate check in Save
        ' uses it to exempt the record itself.
        LBL_sNO.Text = Grid1.get_TextMatrix(Grid1.Row, 3)
        TXT_CATEGORY.Text = Grid1.get_TextMatrix(Grid1.Row, 1)
        TXT_DESCRIPTION.Text = Grid1.get_TextMatrix(Grid1.Row, 2)
        Me.GroupBox1.Visible = False
        ' Row 0 is the header, so Row - 1 is the record's index in MyContacts, in the order
        ' cmd_update_Click loaded it.
        currentContact = Grid1.Row - 1
        adding = False
        button_setting(4)
        Panel1.Enabled = True
        TXT_CATEGORY.Focus()
    End Sub
    ''' <summary>
    ''' Four columns are used. Column 3 (the serial) has width 0, so it stays hidden but can still
    ''' be read by display_record.
    ''' </summary>
    Public Sub Grid_setting()
        With Grid1
            .Rows = 2
            .Cols = 4
            .set_TextMatrix(0, 0, "S No")
            .set_ColWidth(0, 700)
            .set_TextMatrix(0, 1, "Category Name")
            .set_ColWidth(1, 1700)
            .set_TextMatrix(0, 2, "Description")
            .set_ColWidth(2, 3000)
            .set_TextMatrix(0, 3, "ID")
            .set_ColWidth(3, 0)
        End With
    End Sub
End Class
