Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

'The colour and shade masters: a list of names kept in a .BIN file of the company folder, as an
'ArrayList of the master form's Contact. Each master names its file and its Contact.
Public MustInherit Class Name_Creation
    ''' <summary>
    ''' Holds the entries in file order, and LST_NAMES is rebuilt from it in that same order, so an
    ''' index in the list box is also an index here.
    ''' </summary>
    Dim MyContacts As New ArrayList

    Protected MustOverride ReadOnly Property File_Name() As String
    Protected MustOverride Function New_Contact(ByVal S_NO As Integer, ByVal Name As String) As Object
    Protected MustOverride Function Name_Of(ByVal Contact As Object) As String
    ''' <summary>
    ''' Each subclass supplies the file name, how to build an entry, and how to read back an entry's
    ''' name and serial number; this form handles entries only as Object through these four.
    ''' </summary>
    Protected MustOverride Function S_NO_Of(ByVal Contact As Object) As Integer

    Protected Sub New(ByVal Title As String, ByVal Field As String)
        InitializeComponent()
        Me.Text = Title
        Label1.Text = Field
    End Sub

    Private Sub Name_Creation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the whole list with what the file holds now, so the form always shows the
        ' stored state rather than its own earlier copy.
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
        ' Calling the Load handler directly reloads MyContacts from the file just written and
        ' rebuilds LST_NAMES, keeping both in the same order for a later delete.
        Name_Creation_Load(Me, EventArgs.Empty)
    End Sub

    Private Sub CMD_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Save.Click
        If Trim(TXT_NAME.Text) = "" Then
            MsgBox("A " & Label1.Text & " is Required.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
            TXT_NAME.Focus()
            Exit Sub
        End If
        ' The new serial is one past the highest one held, not the count: with serials 1 and 3
        ' left after a delete the new entry gets 4, and with an empty list it gets 1.
        Dim S_NO As Integer = 0
        For Each entry As Object In MyContacts
            ' Names compare without regard to case against the trimmed input, so "Red " is refused
            ' when "RED" exists; the loop leaves at the first clash before anything is added.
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
            ' Works only because LST_NAMES lists MyContacts in the same order.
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
