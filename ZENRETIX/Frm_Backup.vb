Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Threading

''' <summary>
''' Copies each file listed in File1 into a new time-stamped subfolder of the destination directory,
''' then records the backup in a register file. The register is an ArrayList of Contact records.
''' Frm_Backup_Load reads it with BinaryFormatter from str_path, and cmd_backup_Click adds a record
''' and rewrites the whole list. The drive and directory controls keep Dir1, File1 and dir2 in step
''' and show the chosen paths in the source and destination labels. lbl_sno holds the next serial
''' number, set on load from the highest stored S_no.
''' </summary>
Public Class Frm_Backup
    Dim _logFile As String
    Dim Adding As Boolean
    ''' <summary>
    ''' Holds every backup record read from or written to Backup_Register.BIN.
    ''' </summary>
    Dim MyContacts As New ArrayList
    Dim CurrentContact As Integer
    Dim CopyThread As Thread
    Dim CountThread As Thread
    Dim _copiedFiles As Long = 0

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub

    Private Sub DriveListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriveListBox1.SelectedIndexChanged
        On Error GoTo E_Handler
        ' Setting Dir1.Path raises Dir1_Change, which points File1 at the new folder. A drive that
        ' is not ready raises an error, and the handler shows it in a message box.
        Dir1.Path = DriveListBox1.Drive
        lbl_source.Text = ""
        lbl_source.Text = Dir1.Path
        Exit Sub
E_Handler:
        MsgBox(Err.Description)
    End Sub

    Private Sub DriveListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriveListBox2.SelectedIndexChanged
        On Error GoTo E_Handler
        dir2.Path = DriveListBox2.Drive
        Exit Sub
E_Handler:
        MsgBox(Err.Description)
    End Sub

    Private Sub Dir1_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dir1.Change
        On Error GoTo E_Handler
        File1.Path = Dir1.Path
        lbl_source.Text = ""
        lbl_source.Text = Dir1.Path
        Exit Sub
E_Handler:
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
        On Error GoTo Error_Handler
        Dim str1 As String
        Dim i As Integer
        Dim filname As String
        Dim Str2 As String
        Dim Folder_Name As String

        Dim bf As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim fs As IO.FileStream
        ' The folder name is built from day, month, year, hour, minute and second digits. Backups
        ' at least a second apart go to separate folders, while two in the same second share one,
        ' and CopyFile's overwrite flag replaces the earlier copies.
        Folder_Name = Format(Now, "ddMMyyyyHHmmss")

        IO.Directory.CreateDirectory(dir2.Path & "\" & Folder_Name)
        ' Each file keeps its name. On any error, control jumps to Error_Handler, which leaves
        ' already copied files in place and does not write the register.
        For i = 0 To File1.Items.Count - 1
            filname = Dir1.Path & "\" & File1.Items(i)
            Str2 = dir2.Path & "\" & Folder_Name & "\" & File1.Items(i)


            FileIO.FileSystem.CopyFile(filname, Str2, True)

        Next

        bf = New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim MyCustomer As New Contact
        str1 = ""
        ' CInt fails on a non-numeric label, which also goes to Error_Handler before anything is
        ' saved.
        MyCustomer.S_no = CInt(Me.lbl_sno.Text)
        MyCustomer.Dated = Today
        MyCustomer.TimeofDated = TimeOfDay()
        MyCustomer.Copy_From = Dir1.Path
        MyCustomer.Copy_To = dir2.Path
        ' Each name gets a comma in front, so a.txt and b.txt give ",a.txt,b.txt". An empty folder
        ' gives an empty string.
        For i = 0 To File1.Items.Count - 1
            str1 = str1 & "," & File1.Items(i)
        Next
        MyCustomer.Files_list = str1
        ''Add contact to the ArrayList
        CurrentContact = MyContacts.Add(MyCustomer)

        ' File.Create truncates the register, so the file ends up holding the full in-memory list,
        ' including the records loaded at startup.
        fs = System.IO.File.Create(str_path & "\Backup_Register.BIN")
        fs.Seek(0, IO.SeekOrigin.End)

        bf = New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        bf.Serialize(fs, MyContacts)
        fs.Close()
        bf = Nothing
        lbl_sno.Text = Val(lbl_sno.Text) + 1
        MsgBox("Data Is successfully transmitted", MsgBoxStyle.Information, "Ledgerline Inventory Management")

        Exit Sub
Error_Handler:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Sub
    Private Sub Frm_Backup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            If MsgBox("Are You Sure Want to Exit.", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "Ledgerline Inventory Management") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Frm_Backup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Adding = True


        ' The register is created before OpenRead opens it. A file of zero length is skipped
        ' rather than deserialized.
        Call Create_File(str_path & "\Backup_Register.BIN")
        Dim fs As IO.FileStream = IO.File.OpenRead(str_path & "\Backup_Register.BIN")
        Dim bf As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Try
            If fs.Length > 0 Then
                MyContacts = CType(bf.Deserialize(fs), ArrayList)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        Finally
            fs.Close()
        End Try
        bf = Nothing
        CurrentContact = 0
        Dim max_no As Integer
        Dim k As Integer
        ' CurrentContact stays 0 on the first pass and then steps by one, so it visits each index
        ' once while the loop keeps the largest S_no. With no records the label shows 1, and with
        ' serials 1, 4 and 2 it shows 5.
        For k = 0 To MyContacts.Count - 1
            If k <> 0 And CurrentContact < MyContacts.Count - 1 Then CurrentContact += 1

            Dim MyContact As New Contact

            MyContact = CType(MyContacts(CurrentContact), Contact)
            If MyContact.S_no > max_no Then
                max_no = MyContact.S_no
            End If
        Next
        lbl_sno.Text = max_no + 1
        lbl_source.Text = Dir1.Path
        lbl_destination.Text = dir2.Path
    End Sub

    Sub CopyThreadMessage(ByVal ThreadName As String, ByVal CopiedFiles As Long, ByVal Message As String)
        On Error Resume Next
        If Message = "END" Then
            ' A message of END aborts the copy thread, and any other message only stores the
            ' count. On Error Resume Next swallows failures such as CopyThread not being set.
            CopyThread.Abort()
        Else
            _copiedFiles = CopiedFiles
        End If
    End Sub

    ''' <summary>
    ''' BinaryFormatter needs the Serializable attribute to write these records inside the
    ''' ArrayList. Dated and TimeofDated receive the date and time converted to strings.
    ''' </summary>
    <Serializable()> Public Structure Contact
        Public S_no As Integer
        Public Dated As String
        Public TimeofDated As String
        Public Copy_From As String
        Public Copy_To As String
        Public Files_list As String
    End Structure

End Class
