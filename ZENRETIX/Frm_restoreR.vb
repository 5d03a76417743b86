Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Public Class Frm_restoreR
    Dim _logFile As String
    Dim Adding As Boolean
    'Create an Array list for holding contacts
    Dim MyContacts As New ArrayList

    'Hold which item from the ArrayList is selected
    Dim CurrentContact As Integer

    'Create a structure to hold my contact information
    <Serializable()> _
    Public Structure Contact
        Public S_no As Integer
        ''' <summary>
        ''' Dated and TimeofDated store the date and time of a run as text, converted from Today and
        ''' TimeOfDay when the record is built in cmd_backup_Click.
        ''' </summary>
        Public Dated As String
        Public TimeofDated As String
        Public Copy_From As String
        Public Copy_To As String
        ''' <summary>
        ''' Files_list holds every copied file name, each preceded by a comma; for example, a.txt
        ''' and b.txt are stored as ",a.txt,b.txt".
        ''' </summary>
        Public Files_list As String

    End Structure


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub

    Private Sub DriveListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriveListBox1.SelectedIndexChanged
        On Error GoTo er
        ' If assigning the drive's path fails, control jumps to the handler, the error text is
        ' shown, and lbl_source keeps its previous text.
        Dir1.Path = DriveListBox1.Drive
        Me.lbl_source.Text = ""
        Me.lbl_source.Text = Dir1.Path
        Exit Sub
er:
        MsgBox(Err.Description)

    End Sub

    Private Sub DriveListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriveListBox2.SelectedIndexChanged
        On Error GoTo er
        dir2.Path = DriveListBox2.Drive
        Exit Sub
er:
        MsgBox(Err.Description)
    End Sub

    Private Sub Dir1_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dir1.Change
        On Error GoTo er
        ' Refreshes the file list for the new folder; cmd_backup_Click copies every name in that
        ' list.
        File1.Path = Dir1.Path
        Me.lbl_source.Text = ""
        Me.lbl_source.Text = Dir1.Path

        Exit Sub
er:
        MsgBox(Err.Description)

    End Sub

    Private Sub Dir1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dir1.SelectedIndexChanged

    End Sub

    Private Sub dir2_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dir2.Change
        lbl_destination.Text = dir2.Path
    End Sub

    Private Sub dir2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dir2.SelectedIndexChanged

    End Sub

    Private Sub cmd_backup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_backup.Click
        'Create a new contact structure
        Dim NewContact As Contact
        Dim bf As New BinaryFormatter
        On Error GoTo er
        Dim files_selecters As String
        If File1.Items.Count = 0 Then
            Exit Sub
        End If
        Dim bi As Integer
        ' Copies every item in File1, not only the selected ones, and overwrites any file of the
        ' same name in the destination. If any copy fails, the handler is reached with earlier
        ' files already copied and no register entry added.
        For bi = 0 To File1.Items.Count - 1
            Dim s As String = Dir1.Path & "\" & File1.Items(bi)
            Dim d As String = dir2.Path & "\" & File1.Items(bi)
            FileIO.FileSystem.CopyFile(s, d, True)
        Next
        bf = New BinaryFormatter
        NewContact = New Contact
        files_selecters = ""
        ' The label's text is converted implicitly, so non-numeric text raises an error and sends
        ' control to the handler.
        NewContact.S_no = lbl_sno.Text
        NewContact.Dated = Today
        NewContact.TimeofDated = TimeOfDay
        NewContact.Copy_From = Dir1.Path
        NewContact.Copy_To = dir2.Path
        Dim fi As Integer
        For fi = 0 To File1.Items.Count - 1
            files_selecters = files_selecters & "," & File1.Items(fi)
        Next
        NewContact.Files_list = files_selecters
        ' ArrayList.Add returns the index of the new record, so CurrentContact points at the
        ' record just added.
        CurrentContact = MyContacts.Add(NewContact)

        ' File.Create replaces any existing register, so the whole in-memory list, including
        ' records loaded at startup, is written again on each run.
        Dim SaveFile As FileStream = File.Create(str_path & "\Restore_Register.BIN")

        SaveFile.Seek(0, SeekOrigin.End)

        bf = New BinaryFormatter

        bf.Serialize(SaveFile, MyContacts)

        'Now close the file
        SaveFile.Close()
        bf = Nothing
        ' Advances the serial number for the next run; for example, "5" becomes 6.
        Me.lbl_sno.Text = Val(Me.lbl_sno.Text) + 1

        MsgBox("Succesfully Restore.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Data Doctor Inventory Management")

        Exit Sub
er:
        ' The error description is used as both the message and the title.
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Description)

    End Sub

    Private Sub Frm_restoreR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim i As Integer
        ' Escape closes the form only after the user confirms with Yes.
        If e.KeyCode = Keys.Escape Then
            i = MsgBox("Are You Sure Want to Exit.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Data Doctor Inventory Management")
            If i = MsgBoxResult.Yes Then
                Me.Close()
            End If

        End If
    End Sub

    Private Sub Frm_restoreR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Adding = True
        Call Create_File(str_path & "\Restore_Register.BIN")
        Dim aFile As FileStream = File.OpenRead(str_path & "\Restore_Register.BIN")
        Dim bf As New BinaryFormatter
        Try
            ' An empty register skips deserialization, so MyContacts stays an empty list.
            If aFile.Length > 0 Then
                'Get our ArrayList of Contacts
                MyContacts = bf.Deserialize(aFile)

            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Description)
        Finally
            'Close our file
            aFile.Close()
        End Try

        'Release our formatter
        bf = Nothing
        CurrentContact = 0

        Dim max_no As Integer
        Dim j As Integer
        ' CurrentContact stays at 0 on the first pass and then rises by one each pass, so every
        ' record from index 0 to Count - 1 is visited once. max_no starts at 0. For example, with
        ' S_no values 3, 7 and 5 the label becomes 8, and with no records it becomes 1.
        For j = 0 To MyContacts.Count - 1
            If j = 0 Then
            Else
                If CurrentContact < MyContacts.Count - 1 Then
                    CurrentContact = CurrentContact + 1

                End If
            End If
            Dim aContact As Contact = MyContacts.Item(CurrentContact)
            If aContact.S_no > max_no Then
                max_no = aContact.S_no
            End If
        Next
        Me.lbl_sno.Text = max_no + 1
        ' Shows the folders the list boxes currently point to, so both labels match the list boxes
        ' before any selection is made.
        Me.lbl_source.Text = Dir1.Path
        Me.lbl_destination.Text = dir2.Path
    End Sub

    Dim CopyThread As Threading.Thread
    Dim CountThread As Threading.Thread
    ''' <summary>
    ''' Holds the latest copied-file count passed in through CopyThreadMessage.
    ''' </summary>
    Dim _copiedFiles As Long = 0
    Public Sub CopyThreadMessage(ByVal ThreadName As String, ByVal CopiedFiles As Long, ByVal Message As String)
        On Error Resume Next
        ' The message "END" aborts CopyThread and returns without updating the count. Any other
        ' message only records CopiedFiles. Errors are skipped because of On Error Resume Next.
        If Message = "END" Then
            CopyThread.Abort()
            Exit Sub
        End If
        _copiedFiles = CopiedFiles
    End Sub

End Class
