''' <summary>
''' Keeps a list of currency records, one of which may be flagged as the default, in the binary file
''' Currency_Creation.BIN under str_path. Load, Add, Save and Update read the whole ArrayList back
''' with BinaryFormatter, and Save and Delete rewrite the whole file. The fields MyContacts,
''' currentContact and adding carry the selection between handlers. Update fills the grid, SHOWDATA
''' turns a grid row into currentContact and sets adding to False, and Save then replaces that index
''' or appends when adding is True. button_setting switches the command buttons for each mode, and
''' MDI.default_currency is called after saves and deletes.
''' </summary>
Public Class Frm_Currency_Creation
    ''' <summary>
    ''' Must stay Serializable because BinaryFormatter writes the ArrayList of these values;
    ''' Default_currency holds "1" for the default record and "0" or Nothing otherwise.
    ''' </summary>
    <Serializable()> _
    Structure Contact
        Dim S_no As Integer
        Dim Currency_name As String
        Dim Default_currency As String
    End Structure

    ''' <summary>
    ''' Holds boxed Contact values and is replaced wholesale whenever the file is deserialized.
    ''' </summary>
    Dim MyContacts As New ArrayList

    ''' <summary>
    ''' Index into MyContacts used by Save when editing and by Delete; SHOWDATA sets it from the
    ''' grid row and Save sets it from ArrayList.Add.
    ''' </summary>
    Dim currentContact As Integer
    ''' <summary>
    ''' True makes Save append a new record, False makes it overwrite MyContacts(currentContact).
    ''' </summary>
    Dim adding As Boolean
    ''' <summary>
    ''' Modes: 1 new entry, 2 after save, 3 idle or cancelled, 4 existing record selected, 5 grid
    ''' list or after delete; any other number leaves the buttons unchanged.
    ''' </summary>
    Sub button_setting(ByVal button_n0 As Integer)
        On Error GoTo err_line
        Select Case button_n0
            'NEW STYLE
            Case 1
                CMd_add.Enabled = False
                CMD_Save.Enabled = True
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = False
                cmd_delete.Enabled = False
                cmd_print.Enabled = False

                'EDIT STYLE
            Case 2
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = True
                cmd_delete.Enabled = True
                cmd_print.Enabled = True

                'CANCEL STYLE
            Case 3
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = False
                cmd_update.Enabled = True
                cmd_delete.Enabled = False
                cmd_print.Enabled = False

            ' A selected record can be saved or deleted but not added to until it is cancelled.
            Case 4
                CMd_add.Enabled = False
                CMD_Save.Enabled = True
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = False
                cmd_delete.Enabled = True
                cmd_print.Enabled = False

            Case 5
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = True
                cmd_delete.Enabled = False
                cmd_print.Enabled = False

        End Select
        Exit Sub
err_line:
        MsgBox(Err.Description, , "Brightline Inventory Management")
    End Sub
    Private Sub Frm_Currency_Creation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape first closes the grid list if it is open, and only asks to exit the form when it
        ' is hidden.
        If e.KeyCode = Keys.Escape Then
            If GroupBox1.Visible = True Then
                CMD_BACK_Click(CMD_BACK, New System.EventArgs)
            Else
                If MsgBox("Are You Sure Want To Exit.", vbYesNo + vbInformation, "Brightline Inventory Management") = vbYes Then
                    Me.Close()
                End If
            End If
        End If
    End Sub
    Private Sub Frm_Currency_Creation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cancel runs first so the fields are cleared before the next serial number is written
        ' into LBL_sNO.
        button_setting(3)
        Cmd_Cancel_Click(Cmd_Cancel, New System.EventArgs)
        adding = True
        GroupBox1.Location = New Point(5, 64)
        GRID1_SETTING()

        Dim max_no As Integer
        ' OpenRead does not create the file, so it must already exist.
        Dim stream As System.IO.FileStream = System.IO.File.OpenRead(str_path & "\Currency_Creation.BIN")
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

        ' A zero-length file skips Deserialize, and MyContacts keeps its current contents, which
        ' start empty.
        If stream.Length > 0 Then
            MyContacts = bf.Deserialize(stream)
        End If
        stream.Close()
        bf = Nothing
        currentContact = 0
        Dim entry As Frm_Currency_Creation.Contact
        For i = 0 To MyContacts.Count - 1
            ' currentContact stays 0 for i = 0 and then steps once per pass, so it always equals
            ' i; with 3 records it visits 0, 1, 2.
            If i <> 0 And currentContact < MyContacts.Count - 1 Then
                currentContact += 1
            End If
            entry = MyContacts(currentContact)
            If entry.S_no > max_no Then
                max_no = entry.S_no
            End If
        Next
        ' Next serial is the highest stored S_no plus one: stored 1, 2 and 5 give 6, and an empty
        ' list gives 1.
        LBL_sNO.Text = max_no + 1
    End Sub
    Private Sub CMd_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMd_add.Click
        Dim max_no As Integer
        adding = True
        ' Rereads the file so the proposed serial number reflects records saved since the form
        ' loaded.
        Dim stream As System.IO.FileStream = System.IO.File.OpenRead(str_path & "\Currency_Creation.BIN")
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If stream.Length > 0 Then
            MyContacts = bf.Deserialize(stream)
        End If
        stream.Close()
        bf = Nothing
        currentContact = 0
        Dim entry As Frm_Currency_Creation.Contact
        For i = 0 To MyContacts.Count - 1
            If i <> 0 And currentContact < MyContacts.Count - 1 Then
                currentContact += 1
            End If
            entry = MyContacts(currentContact)
            If entry.S_no > max_no Then
                max_no = entry.S_no
            End If
        Next
        LBL_sNO.Text = max_no + 1

        txt_currency.Text = ""
        adding = True
        CheckBox1.Checked = False
        Panel1.Enabled = True
        button_setting(1)
        txt_currency.Focus()
    End Sub

    Private Sub CMD_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Save.Click
        If txt_currency.Text = "" Then
            MsgBox("A Currency Name is Required.", vbExclamation, "Brightline Inventory Management")
            txt_currency.Focus()
            Exit Sub
        End If
        Dim entry As New Contact
        MDI.default_currency()
        ' The confirmation is only asked when this record is marked default and a default already
        ' exists; Cancel leaves the file untouched.
        If adding = False Then
            If CheckBox1.Checked = True Then
                If default_currency <> "" Then
                    If MsgBox("Are you sure want to update currency with new currency " & vbCrLf & " unit to be displayed in all existing & new transactions." & vbCrLf & vbCrLf & "Click OK to update or Click Cancel to discard.", vbInformation + vbOKCancel, "Brightline Inventory Management") = MsgBoxResult.Cancel Then Exit Sub
                End If
            End If
        Else
            If CheckBox1.Checked = True Then
                If default_currency <> "" Then
                    If MsgBox("Do you want to change the default currency.", vbInformation + vbOKCancel, "Brightline Inventory Management") = MsgBoxResult.Cancel Then Exit Sub
                End If
            End If
        End If

        ' The list is reloaded so the duplicate check and the write below work on the file's
        ' current records.
        Dim stream As System.IO.FileStream = System.IO.File.OpenRead(str_path & "\Currency_Creation.BIN")
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If stream.Length > 0 Then
            MyContacts = bf.Deserialize(stream)
        End If
        bf = Nothing
        stream.Close()
        ' This local hides the field; the field is reached below through Me.currentContact.
        Dim currentContact As Integer
        currentContact = 0
        For i = 0 To MyContacts.Count - 1
            If i <> 0 And currentContact < MyContacts.Count - 1 Then
                currentContact += 1
            End If
            entry = MyContacts(currentContact)
            ' Names are compared case-insensitively, and the record whose S_no equals the one
            ' being saved is skipped so an edit can keep its own name.
            If UCase$(entry.Currency_name) = UCase$(txt_currency.Text) And Val(entry.S_no) <> Val(LBL_sNO.Text) Then
                MsgBox("Currency is already Exist.", vbExclamation, "Brightline Inventory Management")
                txt_currency.Focus()
                Exit Sub
            End If
            ' Marking this record default clears the flag on every other record; otherwise
            ' default_currency is taken from whichever record still holds "1".
            If CheckBox1.Checked = True Then
                entry.Default_currency = "0"
                default_currency = txt_currency.Text
            Else
                If entry.Default_currency = "1" Then
                    default_currency = entry.Currency_name
                End If
            End If
            ' Contact is a structure, so the changed copy must be stored back or the flag change
            ' would be lost.
            MyContacts(i) = entry

        Next
        Dim bf_write As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        ' Resets every field, so an unchecked box leaves Default_currency as Nothing rather than
        ' "0".
        entry = Nothing
        entry.Currency_name = txt_currency.Text
        entry.S_no = LBL_sNO.Text
        If CheckBox1.Checked = True Then
            entry.Default_currency = "1"
        End If

        If adding = True Then
            ' ArrayList.Add returns the new index, which is kept as the current record.
            Me.currentContact = MyContacts.Add(entry)
        Else
            ' Relies on grid row order matching file order, since SHOWDATA derived the index from
            ' the row.
            MyContacts(Me.currentContact) = entry
        End If

        ' File.Create truncates the file, so the Seek to End stays at position 0 and the whole
        ' list is written fresh.
        Dim stream2 As System.IO.FileStream = System.IO.File.Create(str_path & "\Currency_Creation.BIN")
        stream2.Seek(0, System.IO.SeekOrigin.End)
        bf_write = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        bf_write.Serialize(stream2, MyContacts)

        stream2.Close()
        bf_write = Nothing
        button_setting(2)
        Panel1.Enabled = False
        MDI.default_currency()
    End Sub
    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        ' Shrinking to the header row and growing again clears all data rows and leaves one blank
        ' row.
        Grid1.Rows = 1
        Grid1.Rows = 2
        CheckBox1.Checked = True
        LBL_sNO.Text = ""
        txt_currency.Text = ""
        button_setting(3)
        adding = True
        Panel1.Enabled = False
    End Sub

    ''' <summary>
    ''' Lists every stored currency in the grid so one can be picked for editing or deletion.
    ''' </summary>
    Private Sub cmd_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_update.Click
        Dim stream As System.IO.FileStream = System.IO.File.OpenRead(str_path & "\Currency_Creation.BIN")
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If stream.Length > 0 Then
            MyContacts = bf.Deserialize(stream)
        End If
        stream.Close()
        bf = Nothing
        currentContact = 0
        Grid1.Rows = 1

        ' With no records the grid keeps only its header and the list is not shown.
        If MyContacts.Count = 0 Then
            MsgBox("No Records Found for Updation.", vbExclamation, "Brightline Inventory Management")
            Exit Sub
        End If

        Dim entry As Frm_Currency_Creation.Contact
        For i As Integer = 0 To MyContacts.Count - 1
            If i <> 0 And currentContact < MyContacts.Count - 1 Then
                currentContact += 1
            End If
            Grid1.Rows = Grid1.Rows + 1
            entry = MyContacts(currentContact)
            ' Column 0 is a running number, 1 the name, 2 the default flag and 3 the S_no; columns
            ' 2 and 3 are zero width but SHOWDATA reads them.
            Grid1.set_TextMatrix(i + 1, 0, CStr(i + 1))
            Grid1.set_TextMatrix(i + 1, 1, entry.Currency_name)
            Grid1.set_TextMatrix(i + 1, 3, CStr(entry.S_no))
            Grid1.set_TextMatrix(i + 1, 2, entry.Default_currency)
        Next
        button_setting(5)
        ' Later saves overwrite the selected record instead of appending.
        adding = False
        GroupBox1.Visible = True
        Grid1.Focus()
    End Sub
    ''' <summary>
    ''' Removes from the in-memory list at currentContact without reloading the file, then writes
    ''' the list back.
    ''' </summary>
    Private Sub cmd_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_delete.Click
        If MsgBox("Are You Sure want to Delete ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Brightline Inventory Management") = MsgBoxResult.Yes Then

            If currentContact > -1 Then
                MyContacts.RemoveAt(currentContact)
                ' Keeps the index in range after removing the last item: with 3 records, deleting
                ' index 2 leaves currentContact at 1, and an emptied list gives -1.
                If currentContact = MyContacts.Count Then
                    currentContact = MyContacts.Count - 1
                End If
                txt_currency.Text = ""
                CheckBox1.Checked = False

            Else
                MsgBox("No selected contact to delete", vbExclamation, "Brightline Inventory Management")
            End If

            ' The file is rewritten even when the index was -1 and nothing was removed.
            Dim stream As System.IO.FileStream = System.IO.File.Create(str_path & "\Currency_Creation.BIN")
            stream.Seek(0, System.IO.SeekOrigin.End)
            Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            bf.Serialize(stream, MyContacts)
            stream.Close()
            bf = Nothing

            Panel1.Enabled = False
            button_setting(5)
        End If
        ' Runs whether or not the deletion was confirmed.
        MDI.default_currency()
    End Sub
    Private Sub cmd_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_print.Click
        Dim output As String
        ' Shows the text of a fixed file path in a message box.
        output = My.Computer.FileSystem.ReadAllText("C:\csb.txt")
        MsgBox(output)

    End Sub
    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub

    Private Sub TXT_Currency_NAME_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_currency.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus on as Tab would.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_currency_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_currency.TextChanged

    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub
    Private Sub CheckBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub grid1_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub grid1_KeyPressEvent(ByVal sender As System.Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_KeyPressEvent)
    End Sub
    Private Sub Grid1_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid1.DblClick
        SHOWDATA()
    End Sub

    Private Sub AxMSFlexGrid1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid1.Enter

    End Sub

    Private Sub AxMSFlexGrid1_KeyDownEvent(ByVal sender As System.Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_KeyDownEvent) Handles Grid1.KeyDownEvent
        If e.keyCode = Keys.Enter Then
            SHOWDATA()
        End If
    End Sub
    ''' <summary>
    ''' Sets up one header row and four columns, and hides the flag and ID columns with zero width.
    ''' </summary>
    Sub GRID1_SETTING()
        With Grid1
            .Rows = 2
            .Cols = 4
            .set_TextMatrix(0, 0, "S No")
            .set_ColWidth(0, 600)
            .set_TextMatrix(0, 1, "Currency Name")
            .set_ColWidth(1, 5000)
            .set_TextMatrix(0, 2, "Default Currency")
            .set_ColWidth(2, 0)
            .set_TextMatrix(0, 3, "ID")
            .set_ColWidth(3, 0)

        End With

    End Sub
    ''' <summary>
    ''' Hides the list and returns the buttons to the idle mode.
    ''' </summary>
    Private Sub CMD_BACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_BACK.Click
        GroupBox1.Visible = False
        button_setting(3)
    End Sub
    ''' <summary>
    ''' Copies the selected grid row into the edit fields and switches to editing an existing
    ''' record.
    ''' </summary>
    Sub SHOWDATA()
        With Grid1
            txt_currency.Text = .get_TextMatrix(.Row, 1)
            LBL_sNO.Text = .get_TextMatrix(.Row, 3)
            ' Val of "1" checks the box; "0" or an empty cell leaves it unchecked.
            CheckBox1.Checked = Val(.get_TextMatrix(.Row, 2))
            GroupBox1.Visible = False
            Panel1.Enabled = True
            adding = False
            txt_currency.Focus()
            ' Row 0 is the header, so grid row 1 maps to list index 0.
            currentContact = Grid1.Row - 1
            button_setting(4)
        End With
    End Sub

End Class
