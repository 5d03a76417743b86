Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.Win32

''' <summary>
''' Checks the licence window's trial check, company creation and login. These tests touch the
''' machine's registry and system folder, the company list file and the global path variables.
''' </summary>
Public Class StartTests

    ' Runs the licence window's trial check on a given trial state, then puts the machine's back.
    Private Shared Function ContinueEnabled(ByVal key As String, ByVal firstRuns As Date()) As Boolean
        Dim trialFile As String = Environment.SystemDirectory & "\WINDATA.JMD"
        ' CreateSubKey opens the key and creates it if absent; writing under LocalMachine needs
        ' administrator rights.
        Dim reg As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\DATADOCTOR")
        ' The current value and file bytes are kept, with Nothing meaning absent, so Finally can
        ' put back exactly what was there.
        Dim savedKey As Object = reg.GetValue("KEY")
        Dim savedFile As Byte() = If(File.Exists(trialFile), File.ReadAllBytes(trialFile), Nothing)
        Try
            ' Nothing for key removes the value and Nothing for firstRuns removes the file, which
            ' together give the never-run state.
            If key Is Nothing Then reg.DeleteValue("KEY", False) Else reg.SetValue("KEY", key)
            If firstRuns Is Nothing Then
                File.Delete(trialFile)
            Else
                Dim runs As New ArrayList
                For Each d As Date In firstRuns
                    ' Each run date becomes a licence record numbered from 0 in list order, and
                    ' the whole list is serialized as one ArrayList.
                    runs.Add(New Frm_License.Contact With {.s_no = runs.Count, .dated = d})
                Next
                Using fs As FileStream = File.Create(trialFile)
                    Call New BinaryFormatter().Serialize(fs, runs)
                End Using
            End If
            Dim f As New Frm_License
            f.Show()
            ' The result is whether cancel is enabled; the form is closed before the state is
            ' restored.
            Dim enabled As Boolean = f.cmd_cancel.Enabled
            f.Close()
            Return enabled
        Finally
            ' Restoring runs even if the form throws. DeleteValue with False does not fail when
            ' the value is already gone.
            If savedKey Is Nothing Then reg.DeleteValue("KEY", False) Else reg.SetValue("KEY", savedKey)
            If savedFile Is Nothing Then File.Delete(trialFile) Else File.WriteAllBytes(trialFile, savedFile)
            reg.Close()
        End Try
    End Function

    <Fact>
    Public Sub Trial_first_run_enables_continue_and_a_spent_or_tampered_trial_does_not()
        Ui.Run(Sub()
                   ' No key and no file count as a first run. A key and file both dated three days
                   ' back still allow continuing, both dated 40 days back do not, and a key whose
                   ' date differs from the file's first run is refused.
                   Assert.True(ContinueEnabled(Nothing, Nothing))
                   Dim started As Date = Now.AddDays(-3)
                   Assert.True(ContinueEnabled(CStr(started), {started}))
                   Dim old As Date = Now.AddDays(-40)
                   Assert.False(ContinueEnabled(CStr(old), {old}))
                   Assert.False(ContinueEnabled(CStr(Now.AddDays(-1)), {started}))
               End Sub)
    End Sub

    <Fact>
    Public Sub Creating_a_company_writes_its_record_and_files_and_refuses_a_duplicate_id()
        Ui.Run(Sub()
                   Using company As New TestCompany(login:=False)
                       ' TestCompany.Create returns the messages shown, and the last one tells
                       ' whether creation succeeded.
                       Dim first As List(Of String) = TestCompany.Create(company.Id, "First Co")
                       Assert.Contains("successfully Created", first.Last())
                       Dim list As ArrayList
                       Using fs As FileStream = File.OpenRead(TestCompany.JmdPath)
                           list = CType(New BinaryFormatter().Deserialize(fs), ArrayList)
                       End Using
                       ' The new company is the last record in the company list file.
                       Dim record As Company_Record = CType(list(list.Count - 1), Company_Record)
                       Assert.Equal("First Co", record.Company_name)
                       Dim folder As String = Path.Combine(TestCompany.Folder, record.Folder_Name)
                       Assert.True(File.Exists(Path.Combine(folder, "Order_Master.BIN")))
                       Assert.True(New FileInfo(Path.Combine(folder, "Company_Config.BIN")).Length > 0)
                       ' The list file must not contain, in plain text, the password these
                       ' companies are given, as the login test shows.
                       Assert.DoesNotContain("secret", File.ReadAllText(TestCompany.JmdPath))

                       ' Moving the current directory to an empty temporary folder shows that the
                       ' duplicate-id check does not depend on the working directory.
                       Dim elsewhere As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), company.Id)).FullName
                       Environment.CurrentDirectory = elsewhere
                       Try
                           Assert.Contains("already exist", TestCompany.Create(company.Id, "Again").Last())
                       Finally
                           ' The company folder is made current again and the temporary folder
                           ' removed, even if the assert fails.
                           Environment.CurrentDirectory = TestCompany.Folder
                           Directory.Delete(elsewhere, True)
                       End Try
                       Assert.Contains("successfully Created", TestCompany.Create(company.Id & "B", "Second Co").Last())
                       Using fs As FileStream = File.OpenRead(TestCompany.JmdPath)
                           list = CType(New BinaryFormatter().Deserialize(fs), ArrayList)
                       End Using
                       Dim second As Company_Record = CType(list(list.Count - 1), Company_Record)
                       ' A second company gets the next serial and a folder of its own.
                       Assert.Equal(record.s_no + 1, second.s_no)
                       Assert.NotEqual(record.Folder_Name, second.Folder_Name)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Login_opens_the_company_in_the_main_window_and_refuses_a_wrong_password()
        Ui.Run(Sub()
                   Using company As New TestCompany(login:=False)
                       TestCompany.Create(company.Id, "Login Co")
                       ' str_path is cleared so the test can show it stays empty until a login
                       ' succeeds.
                       str_path = ""
                       Dim f As Frm_Select_Company = Program.Forms.Frm_Select_Company
                       f.Show()
                       f.cmb_company.SelectedIndex = f.cmb_company.Items.Count - 1
                       f.txt_user.Text = "admin"
                       f.txt_password.Text = "wrong"
                       Using boxes As New Dialogs
                           ' A wrong password is refused as invalid and an empty user name gets
                           ' its own message; neither one sets the path.
                           f.cmd_ok.PerformClick()
                           Assert.Contains("Invalid", boxes.Last)
                           f.txt_user.Text = ""
                           f.cmd_ok.PerformClick()
                           Assert.Contains("user name", boxes.Last)
                       End Using
                       Assert.Equal("", str_path)
                       f.txt_user.Text = "admin"
                       f.txt_password.Text = "secret"
                       ' The correct password opens the company: the main window takes its name,
                       ' the company id is set, and str_path points at a folder holding its
                       ' config.
                       f.cmd_ok.PerformClick()
                       Assert.Equal("Login Co", Program.Forms.MDI.Text)
                       Assert.Equal(company.Id, Str_Company_ID)
                       Assert.True(File.Exists(str_path & "\Company_Config.BIN"))
                   End Using
               End Sub)
    End Sub
End Class
