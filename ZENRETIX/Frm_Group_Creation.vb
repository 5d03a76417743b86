Option Explicit On
Public Class Frm_Group_Creation

    ''' <summary>
    ''' Marked Serializable so BinaryFormatter can write and read these values inside the ArrayList
    ''' stored in Group_Creation.BIN; S_no is the group's number and Group_name its text.
    ''' </summary>
    <Serializable()> Public Structure Contact
        Dim S_no As Integer
        Dim Group_name As String

    End Structure
    ''' <summary>
    ''' In-memory copy of the whole group file, replaced each time the file is read; every save or
    ''' delete rewrites the file from this list.
    ''' </summary>
    Dim MyContacts As New ArrayList
    ''' <summary>
    ''' Index into MyContacts of the record being edited or deleted; Show_record sets it from the
    ''' grid row, and the save and delete handlers use it.
    ''' </summary>
    Dim currentContact As Integer
    ''' <summary>
    ''' Chooses what saving does: True appends a new record, False overwrites the record at
    ''' currentContact.
    ''' </summary>
    Dim adding As Boolean
    ''' <summary>
    ''' Highest S_no found while scanning the list, used to propose the next number.
    ''' </summary>
    Dim max_no As Integer

    ''' <summary>
    ''' Sets which buttons are enabled for a screen mode: 1 while adding, 2 after a save, 3 idle, 4
    ''' while editing a record picked from the grid, and 5 while browsing or after a delete; any
    ''' other value leaves the buttons unchanged.
    ''' </summary>
    Public Sub button_setting(ByVal button_n0 As Integer)
        On Error GoTo Err_handle
        Select Case button_n0
            Case 1
                CMd_add.Enabled = False
                CMD_Save.Enabled = True
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = False
                cmd_delete.Enabled = False
                cmd_print.Enabled = False
            Case 2
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = True
                cmd_update.Enabled = True
                cmd_delete.Enabled = True
                cmd_print.Enabled = True
            Case 3
                CMd_add.Enabled = True
                CMD_Save.Enabled = False
                Cmd_Cancel.Enabled = False
                cmd_update.Enabled = True
                cmd_delete.Enabled = False
                cmd_print.Enabled = False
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
Err_handle:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, Err.Description)
    End Sub

    ''' <summary>
    ''' Escape backs out of the grid list if it is showing; otherwise it asks before closing the
    ''' form.
    ''' </summary>
    Private Sub Frm_Group_Creation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            If frame2.Visible = True Then
                Button2_Click(Button2, New System.EventArgs())
            Else
                If MsgBox("Are You Sure Want To Exit.", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Data Doctor Inventory Management") = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Loads the saved groups and shows the next free number; OpenRead needs Group_Creation.BIN to
    ''' exist under str_path, and this handler has no error trap.
    ''' </summary>
    Private Sub Frm_Group_Creation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call button_setting(3)
        adding = True

        frame2.Location = New System.Drawing.Point(1, 49)
        Call button_setting(3)
        Call Cmd_Cancel_Click(Cmd_Cancel, New System.EventArgs())
        adding = True
        Dim inStream As System.IO.FileStream
        inStream = System.IO.File.OpenRead(str_path & "\Group_Creation.BIN")
        Dim reader As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        ' An empty file is not deserialized, so MyContacts stays as the empty list it started as.
        If inStream.Length > 0 Then
            MyContacts = reader.Deserialize(inStream)
        End If

        currentContact = 0

        ' currentContact stays 0 on the first pass and then goes up by one each pass, so the loop
        ' reads the items in order from 0 to Count-1.
        For indx As Integer = 0 To MyContacts.Count - 1
            If indx <> 0 And currentContact < MyContacts.Count - 1 Then
                currentContact = currentContact + 1

            End If
            Dim MyContact As Contact = CType(MyContacts.Item(currentContact), Contact)
            If MyContact.S_no > max_no Then
                max_no = MyContact.S_no
            End If
        Next
        ' For saved numbers 1, 2 and 5, max_no is 5 and the label shows 6.
        LBL_sNO.Text = max_no + 1

        frame2.Location = New System.Drawing.Point(1, 53)

        inStream.Close()
        reader = Nothing
        Call grid_setting()

    End Sub

    ''' <summary>
    ''' Reads the file again so the proposed number reflects the latest saved data, then clears the
    ''' name and enables the entry panel in add mode.
    ''' </summary>
    Private Sub CMd_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMd_add.Click
        Dim inStream As System.IO.FileStream = System.IO.File.OpenRead(str_path & "\Group_Creation.BIN")
        Dim reader As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If inStream.Length > 0 Then
            MyContacts = reader.Deserialize(inStream)
        End If

        ' Reset before the scan so an earlier maximum does not carry over.
        max_no = 0
        currentContact = 0

        For indx As Integer = 0 To MyContacts.Count - 1
            If indx <> 0 And currentContact < MyContacts.Count - 1 Then
                currentContact = currentContact + 1
            End If
            Dim MyContact As Contact = CType(MyContacts.Item(currentContact), Contact)
            If MyContact.S_no > max_no Then
                max_no = MyContact.S_no
            End If
        Next

        LBL_sNO.Text = max_no + 1
        reader = Nothing
        inStream.Close()

        TXT_Group_NAME.Text = ""
        Panel1.Enabled = True
        ' Overwritten with Count+1 after the label is set; for saved numbers 1, 2 and 5, the label
        ' shows 6 while max_no becomes 4.
        max_no = MyContacts.Count + 1
        adding = True
        Call button_setting(1)
        TXT_Group_NAME.Focus()
    End Sub

    ''' <summary>
    ''' Checks that a name was entered and is not a duplicate, stores the entry in the list,
    ''' rewrites the whole file and returns the buttons to the after-save state.
    ''' </summary>
    Private Sub CMD_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Save.Click
        If Trim(TXT_Group_NAME.Text) = "" Then
            MsgBox("A Group Name is Required.", MsgBoxStyle.Exclamation, "Enter Group Name.")
            TXT_Group_NAME.Focus()
            Exit Sub
        Else
            Dim MyContact As New Contact
            Dim searchIndex As Integer

            Dim inStream As System.IO.FileStream
            inStream = System.IO.File.OpenRead(str_path & "\Group_Creation.BIN")
            Dim reader As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            If inStream.Length > 0 Then
                MyContacts = reader.Deserialize(inStream)
            End If
            reader = Nothing
            inStream.Close()
            searchIndex = 0
            For indx As Integer = 0 To MyContacts.Count - 1
                If indx <> 0 And searchIndex < MyContacts.Count - 1 Then
                    searchIndex = searchIndex + 1

                End If
                MyContact = CType(MyContacts.Item(searchIndex), Contact)

                ' The name check ignores case, and it skips the record whose number matches the
                ' label, so re-saving an edited group under its own name passes.
                If UCase(MyContact.Group_name) = UCase(TXT_Group_NAME.Text) And Val(MyContact.S_no) <> Val(LBL_sNO.Text) Then
                    MsgBox("Group is already Exist.", MsgBoxStyle.Exclamation, "Group already Exist.")
                    TXT_Group_NAME.Focus()
                    Exit Sub
                End If

            Next
            ' Assign the contact information to
            ' the current contact.
            MyContact = New Contact
            MyContact.Group_name = TXT_Group_NAME.Text
            ' The label's text becomes the stored number: the proposed next number when adding, or
            ' the number taken from the grid when editing.
            MyContact.S_no = LBL_sNO.Text

            ' ArrayList.Add returns the new item's index, so currentContact then points at the
            ' record just added.
            If adding Then
                ' Add the contact to the list and update the index.
                currentContact = MyContacts.Add(MyContact)

            Else
                ' Save the contact to the list.
                MyContacts(currentContact) = MyContact

            End If
            ' File.Create truncates any existing file, so the seek to the end is at position 0 and
            ' the serialized list replaces the old contents.
            Dim outStream As System.IO.FileStream = Nothing
            ' Add new file.
            outStream = System.IO.File.Create(str_path & "\Group_Creation.BIN")

            outStream.Seek(0, IO.SeekOrigin.End)
            Dim writer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            writer.Serialize(outStream, MyContacts)
            outStream.Close()
            writer = Nothing

            Call button_setting(2)
            Panel1.Enabled = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Returns to idle mode and clears and locks the entry panel without touching the file.
    ''' </summary>
    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Call button_setting(3)
        TXT_Group_NAME.Text = ""
        CMd_add.Focus()
        Panel1.Enabled = False
    End Sub

    ''' <summary>
    ''' Reloads the file and fills the grid with one row per group so the user can pick one to edit;
    ''' if the list is empty it shows a message and stops.
    ''' </summary>
    Private Sub cmd_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_update.Click
        Dim MyContact As New Contact
        Dim inStream As System.IO.FileStream
        inStream = System.IO.File.OpenRead(str_path & "\Group_Creation.BIN")
        Dim reader As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        If inStream.Length > 0 Then
            MyContacts = reader.Deserialize(inStream)
        End If
        inStream.Close()
        reader = Nothing
        currentContact = 0
        ' Grid row 0 is the header, so only the header remains before rows are added.
        Grid1.Rows = 1
        If MyContacts.Count = 0 Then
            MsgBox("No Records Found.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data Doctor Inventory Management")
            Exit Sub
        End If

        For indx As Integer = 0 To MyContacts.Count - 1
            If indx <> 0 And currentContact < MyContacts.Count - 1 Then
                currentContact = currentContact + 1
            Else
                If indx <> 0 Then
                    MsgBox("No Groups for Updation.")
                    Exit Sub
                End If
            End If

            Grid1.Rows = Grid1.Rows + 1
            MyContact = CType(MyContacts.Item(currentContact), Contact)
            ' Data rows start at 1 because of the header, and column 2 holds the stored S_no that
            ' Show_record copies back to the label.
            Grid1.TextMatrix(indx + 1, 0) = indx + 1
            Grid1.TextMatrix(indx + 1, 1) = MyContact.Group_name
            Grid1.TextMatrix(indx + 1, 2) = MyContact.S_no

        Next
        Call button_setting(5)
        ' Editing now overwrites the chosen record on save instead of appending.
        adding = False
        frame2.Visible = True

        Grid1.Focus()

    End Sub

    ''' <summary>
    ''' Removes the entry at currentContact from the list as it was last loaded (without rereading
    ''' the file), then rewrites the file.
    ''' </summary>
    Private Sub cmd_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_delete.Click
        If MsgBox("Are You Sure want to Delete ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Data Doctor Inventory Management") = MsgBoxResult.Yes Then
            If currentContact > -1 Then
                ' Remove the current contact.
                MyContacts.RemoveAt(currentContact)


                ' Move to the last contact.
                If currentContact = MyContacts.Count Then
                    ' After removing the last item the index would be past the end, so it moves
                    ' back to the new last item; for an emptied list it becomes -1.
                    currentContact = MyContacts.Count - 1
                End If
                TXT_Group_NAME.Text = ""
                LBL_sNO.Text = ""
            Else
                MsgBox("No selected contact to delete", MsgBoxStyle.Exclamation, "Data Doctor Inventory Management")

            End If
            Dim outStream As System.IO.FileStream
            ' Add new file.
            outStream = System.IO.File.Create(str_path & "\Group_Creation.BIN")
            outStream.Seek(0, IO.SeekOrigin.End)
            Dim writer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            writer.Serialize(outStream, MyContacts)
            outStream.Close()
            writer = Nothing
            Call button_setting(5)
            CMd_add.Focus()
        End If
    End Sub

    Private Sub cmd_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_print.Click

    End Sub

    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub

  
    ''' <summary>
    ''' Enter acts like Tab and moves focus to the next control.
    ''' </summary>
    Private Sub TXT_Group_NAME_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_Group_NAME.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")

        End If
    End Sub

    ''' <summary>
    ''' Resets the grid to the header row only; column 2 has width 0, so the S_no it holds stays
    ''' hidden but still readable.
    ''' </summary>
    Sub grid_setting()
        With Grid1
            .Rows = 1
            .Cols = 3
            .TextMatrix(0, 0) = "S No"
            .ColWidth(0) = 600
            .TextMatrix(0, 1) = "Group Name"
            .ColWidth(1) = 6000
            .TextMatrix(0, 2) = "ID"
            .ColWidth(2) = 0

        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call go_back()
    End Sub

    ''' <summary>
    ''' Hides the grid frame, clears and locks the entry fields, and returns to add mode with idle
    ''' buttons.
    ''' </summary>
    Sub go_back()
        LBL_sNO.Text = ""
        TXT_Group_NAME.Text = ""
        frame2.Visible = False
        Panel1.Enabled = False
        TXT_Group_NAME.Focus()
        adding = True
        Call button_setting(3)
    End Sub

    Private Sub Grid1_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid1.DblClick
        Call Show_record()
    End Sub

    Private Sub Grid1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid1.Enter

    End Sub

    Public Sub Show_record()
        ' Grid row minus one gives the list index because of the header row; for example, row 3
        ' selects item 2.
        currentContact = Grid1.Row - 1
        Call button_setting(4)
        TXT_Group_NAME.Text = Grid1.TextMatrix(Grid1.Row, 1)
        LBL_sNO.Text = Grid1.TextMatrix(Grid1.Row, 2)
        frame2.Visible = False
        Panel1.Enabled = True
        TXT_Group_NAME.Focus()

    End Sub

    ''' <summary>
    ''' Enter in the grid opens the selected row for editing, like a double-click.
    ''' </summary>
    Private Sub Grid1_KeyUpEvent(ByVal sender As Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_KeyUpEvent) Handles Grid1.KeyUpEvent
        If e.keyCode = Keys.Enter Then
            Call Show_record()
        End If
    End Sub
End Class
