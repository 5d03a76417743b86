Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

'The colour and shade masters: a list of names kept in a .BIN file of the company folder, as an
'ArrayList of the master form's Contact. Each master names its file and its Contact.
Public MustInherit Class Name_Creation
    Inherits System.Windows.Forms.Form
    Dim MyContacts As New ArrayList
    Friend WithEvents Label1 As New Label With {.Location = New Point(12, 15), .Size = New Size(70, 20)}
    Friend WithEvents TXT_NAME As New TextBox With {.Location = New Point(88, 12), .Size = New Size(220, 20), .TabIndex = 0}
    Friend WithEvents LST_NAMES As New ListBox With {.Location = New Point(12, 44), .Size = New Size(296, 200), .TabIndex = 4}
    Friend WithEvents CMD_Save As New Button With {.Location = New Point(12, 254), .Size = New Size(90, 28), .Text = "&Save", .TabIndex = 1}
    Friend WithEvents cmd_delete As New Button With {.Location = New Point(115, 254), .Size = New Size(90, 28), .Text = "&Delete", .TabIndex = 2}
    Friend WithEvents cmd_exit As New Button With {.Location = New Point(218, 254), .Size = New Size(90, 28), .Text = "E&xit", .TabIndex = 3}

    Protected MustOverride ReadOnly Property File_Name() As String
    Protected MustOverride Function New_Contact(ByVal S_NO As Integer, ByVal Name As String) As Object
    Protected MustOverride Function Name_Of(ByVal Contact As Object) As String
    Protected MustOverride Function S_NO_Of(ByVal Contact As Object) As Integer

    Protected Sub New(ByVal Title As String, ByVal Field As String)
        Me.Text = Title
        Label1.Text = Field
        Me.ClientSize = New Size(320, 294)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.KeyPreview = True
        Me.AcceptButton = CMD_Save
        Me.Controls.AddRange(New Control() {Label1, TXT_NAME, LST_NAMES, CMD_Save, cmd_delete, cmd_exit})
    End Sub

    Private Sub Name_Creation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyContacts = Read_File(File_Name)
        LST_NAMES.Items.Clear()
        For Each entry As Object In MyContacts
            LST_NAMES.Items.Add(Name_Of(entry))
        Next
    End Sub

    Private Sub Write_List()
        Dim writer As FileStream = File.Create(str_path & "\" & File_Name)
        Call New BinaryFormatter().Serialize(writer, MyContacts)
        writer.Close()
        Name_Creation_Load(Me, EventArgs.Empty)
    End Sub

    Private Sub CMD_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Save.Click
        If Trim(TXT_NAME.Text) = "" Then
            MsgBox("A " & Label1.Text & " is Required.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
            TXT_NAME.Focus()
            Exit Sub
        End If
        Dim S_NO As Integer = 0
        For Each entry As Object In MyContacts
            If UCase(Name_Of(entry)) = UCase(Trim(TXT_NAME.Text)) Then
                MsgBox(Label1.Text & " is already Exist.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
                TXT_NAME.Focus()
                Exit Sub
            End If
            S_NO = Math.Max(S_NO, S_NO_Of(entry))
        Next
        MyContacts.Add(New_Contact(S_NO + 1, Trim(TXT_NAME.Text)))
        Write_List()
        TXT_NAME.Text = ""
        TXT_NAME.Focus()
    End Sub

    Private Sub cmd_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_delete.Click
        If LST_NAMES.SelectedIndex < 0 Then
            MsgBox("Select a " & Label1.Text & " to delete.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
            Exit Sub
        End If
        If MsgBox("Are You Sure want to Delete ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Want to Delete ?") = MsgBoxResult.Yes Then
            MyContacts.RemoveAt(LST_NAMES.SelectedIndex)
            Write_List()
        End If
    End Sub

    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Close()
    End Sub

    Private Sub Name_Creation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
