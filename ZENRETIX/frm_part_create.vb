Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Public Class frm_part_create
    ''' <summary>
    ''' currentContact is the index in MyContacts of the record being edited; display_record sets it
    ''' from the grid, and a save while adding sets it to the appended entry.
    ''' </summary>
    Dim MyContacts As New ArrayList, currentContact As Integer
    Dim adding As Boolean
    ''' <summary>
    ''' BinaryFormatter needs the Serializable mark, and Party_Creation.BIN holds an ArrayList of
    ''' these structures.
    ''' </summary>
    <Serializable()> Public Structure Contact
        Public S_NO As Integer
        Public Party_Code As String
        Public Party_Name As String
        Public Address As String
        Public City As String
        Public State As String
        Public Country As String
        Public telephone As String
        Public Mobile As String
        Public Credit_limit As Double
    End Structure

    ''' <summary>
    ''' Every action that reads records calls this first, so MyContacts reflects the file at that
    ''' moment and not an earlier copy.
    ''' </summary>
    Sub Read_List()
        MyContacts = Read_File("Party_Creation.BIN")
    End Sub

    ''' <summary>
    ''' Save, the edit panel and delete are open only while editing, and delete additionally needs
    ''' an existing record (adding False); Add and Update are open only when not editing.
    ''' </summary>
    Sub button_setting(ByVal Editing As Boolean)
        CMd_add.Enabled = Not Editing
        cmd_update.Enabled = Not Editing
        CMD_Save.Enabled = Editing
        cmd_delete.Enabled = Editing And Not adding
        Panel1.Enabled = Editing
    End Sub

    Private Sub frm_part_create_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Running the Cancel handler puts the form in its idle state: a blank record with the edit
        ' controls off.
        Cmd_Cancel_Click(Cmd_Cancel, New System.EventArgs())
        Set_Columns(Grid1, New String() {"S No", "Party Code", "Party Name", "ID"}, New Integer() {700, 1800, 5000, 0})
    End Sub

    Private Sub Show_Contact(ByVal Entry As Contact)
        LBL_sNO.Text = Entry.S_NO
        txt_code.Text = Entry.Party_Code
        txt_name.Text = Entry.Party_Name
        txt_address.Text = Entry.Address
        txt_city.Text = Entry.City
        txt_state.Text = Entry.State
        txt_country.Text = Entry.Country
        txt_telephone.Text = Entry.telephone
        txt_mobile.Text = Entry.Mobile
        ' A blank record (S_NO 0) shows an empty credit box instead of "0".
        txt_credit.Text = IIf(Entry.S_NO = 0, "", Entry.Credit_limit)
    End Sub

    Private Sub CMd_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMd_add.Click
        Read_List()
        Dim Last As Integer
        For Each Entry As Contact In MyContacts
            If Entry.S_NO > Last Then Last = Entry.S_NO
        Next
        Show_Contact(New Contact)
        ' Shows the next serial as one past the highest stored: with serials 2 and 5 on file, a
        ' new party gets 6.
        LBL_sNO.Text = Last + 1
        adding = True
        GroupBox1.Visible = False
        button_setting(True)
        txt_code.Focus()
    End Sub

    Private Sub CMD_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Save.Click
        If Trim(txt_code.Text) = "" Or Trim(txt_name.Text) = "" Then
            MsgBox("A Party Code and Name are Required.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Party Creation")
            txt_code.Focus()
            Exit Sub
        End If
        ' Reloads the file before the duplicate check, so codes saved since the form opened are
        ' checked too.
        Read_List()
        For Each Entry As Contact In MyContacts
            ' Skipping the entry with this serial lets a record keep its own code when it is
            ' updated; codes compare without regard to case against the trimmed text.
            If UCase(Entry.Party_Code) = UCase(Trim(txt_code.Text)) And Entry.S_NO <> Val(LBL_sNO.Text) Then
                MsgBox("Party Code is already Exist.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Party Creation")
                txt_code.Focus()
                Exit Sub
            End If
        Next
        Dim Party As New Contact
        Party.S_NO = Val(LBL_sNO.Text)
        Party.Party_Code = Trim(txt_code.Text)
        Party.Party_Name = txt_name.Text
        Party.Address = txt_address.Text
        Party.City = txt_city.Text
        Party.State = txt_state.Text
        Party.Country = txt_country.Text
        Party.telephone = txt_telephone.Text
        Party.Mobile = txt_mobile.Text
        Party.Credit_limit = Val(txt_credit.Text)
        If adding Then
            ' ArrayList.Add returns the new entry's index, which becomes the current record.
            currentContact = MyContacts.Add(Party)
        Else
            ' Replaces by position, so it relies on the file's order being the same as when the
            ' grid row was chosen.
            MyContacts(currentContact) = Party
        End If
        Write_List()
        Cmd_Cancel_Click(Cmd_Cancel, New System.EventArgs())
    End Sub

    Private Sub Write_List()
        Dim writer As FileStream = File.Create(str_path & "\Party_Creation.BIN")
        Call New BinaryFormatter().Serialize(writer, MyContacts)
        writer.Close()
    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Show_Contact(New Contact)
        GroupBox1.Visible = False
        ' adding is left True outside an edit of an existing record, so only display_record turns
        ' the delete button on.
        adding = True
        button_setting(False)
    End Sub

    Private Sub cmd_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_update.Click
        Read_List()
        If MyContacts.Count = 0 Then
            MsgBox("No Records Found for Updation.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Party Creation")
            Exit Sub
        End If
        ' Row 0 is the header and row i+1 shows entry i, with its position in column 0 and its
        ' serial in column 3; display_record depends on this layout.
        Grid1.Rows = MyContacts.Count + 1
        For i As Integer = 0 To MyContacts.Count - 1
            Dim Entry As Contact = MyContacts(i)
            Grid1.set_TextMatrix(i + 1, 0, i + 1)
            Grid1.set_TextMatrix(i + 1, 1, Entry.Party_Code)
            Grid1.set_TextMatrix(i + 1, 2, Entry.Party_Name)
            Grid1.set_TextMatrix(i + 1, 3, Entry.S_NO)
        Next
        GroupBox1.Visible = True
        GroupBox1.BringToFront()
        Grid1.Focus()
    End Sub

    Private Sub display_record()
        ' Undoes the one-row header offset: grid row 3 is MyContacts(2), the list cmd_update has
        ' just loaded.
        currentContact = Grid1.Row - 1
        Show_Contact(MyContacts(currentContact))
        GroupBox1.Visible = False
        adding = False
        button_setting(True)
        txt_code.Focus()
    End Sub

    Private Sub Grid1_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid1.DblClick
        display_record()
    End Sub

    Private Sub Grid1_KeyDownEvent(ByVal sender As Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_KeyDownEvent) Handles Grid1.KeyDownEvent
        If e.keyCode = Keys.Enter Then display_record()
    End Sub

    Private Sub cmd_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_delete.Click
        If MsgBox("Are You Sure want to Delete ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Want to Delete ?") = MsgBoxResult.Yes Then
            ' Removes the entry chosen in display_record; the button is only enabled while such an
            ' entry is open.
            MyContacts.RemoveAt(currentContact)
            Write_List()
            Cmd_Cancel_Click(Cmd_Cancel, New System.EventArgs())
        End If
    End Sub

    Private Sub CMD_BACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_BACK.Click
        GroupBox1.Visible = False
    End Sub

    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub

    Private Sub frm_part_create_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape first closes the record grid if it is showing, and only otherwise asks before
            ' closing the form.
            If GroupBox1.Visible Then
                GroupBox1.Visible = False
            ElseIf MsgBox("Do You Want To Exit ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Party Creation") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        End If
    End Sub
End Class
