Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Public Class Frm_Select_Company
    ''' <summary>
    ''' Holds Company_Record entries in the same order as the cmb_company items, so a combo
    ''' SelectedIndex also indexes this list.
    ''' </summary>
    Dim Companies As New ArrayList

    'Lists the companies of Test.JMD each time the form is shown, so a company just created appears.
    Private Sub Frm_Select_Company_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires when the form hides, and the list is reloaded only on showing.
        If Not Me.Visible Then Exit Sub
        Companies = New ArrayList
        If File.Exists(Application.StartupPath & "\Test.JMD") Then
            Dim fs As FileStream = File.OpenRead(Application.StartupPath & "\Test.JMD")
            ' A zero-length file leaves the list empty instead of being deserialized.
            If fs.Length > 0 Then
                Companies = CType(New BinaryFormatter().Deserialize(fs), ArrayList)
            End If
            fs.Close()
        End If
        cmb_company.Items.Clear()
        For Each company As Company_Record In Companies
            cmb_company.Items.Add(company.Company_Id & " - " & company.Company_name)
        Next
        ' The last company in the list is preselected.
        If cmb_company.Items.Count > 0 Then cmb_company.SelectedIndex = cmb_company.Items.Count - 1
        txt_user.Text = ""
        txt_password.Text = ""
    End Sub

    Private Sub cmd_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ok.Click
        If cmb_company.SelectedIndex < 0 Then
            MsgBox("Please select a company.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            Exit Sub
        End If
        If Trim(txt_user.Text) = "" Then
            MsgBox("Please enter user name.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            txt_user.Focus()
            Exit Sub
        End If
        Dim company As Company_Record = CType(Companies(cmb_company.SelectedIndex), Company_Record)
        ' Login succeeds only when the user name matches the selected record and Check_Password
        ' accepts the typed password.
        If company.User_Name <> txt_user.Text Or Not Check_Password(company.Password, txt_password.Text) Then
            MsgBox("Invalid user name or password.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            txt_password.Focus()
            Exit Sub
        End If
        ' Open child windows are closed before the company-wide values change, so no child stays
        ' open on the previous company's data.
        For Each child As Form In MDI.MdiChildren
            child.Close()
        Next
        ' str_path is the company folder that other forms read. The order register's print
        ' handler, for example, loads Company_Config.BIN from it.
        str_path = Application.StartupPath & "\" & company.Folder_Name
        Str_Company_ID = company.Company_Id
        Str_Company_Name = company.Company_name
        Str_Username = company.User_Name
        Str_Password = company.Password
        MDI.Text = Str_Company_Name
        ' Str_Company_Name must be set before this call, because default_currency copies it into
        ' the status label.
        MDI.default_currency()
        MDI.Show()
        Me.Hide()
    End Sub

    Private Sub cmd_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_new.Click
        Me.Hide()
        Frm_company_creation.Show()
    End Sub

    Private Sub cmd_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        Me.Hide()
        ' With no main window showing, Frm_License is closed too. Otherwise only this form hides.
        If Not MDI.Visible Then Frm_License.Close()
    End Sub
End Class
