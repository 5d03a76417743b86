Imports System.IO

Public Class CompanyToolsTests

    <Fact>
    Public Sub Configuration_of_a_new_company_loads_saves_and_refuses_a_from_date_after_the_to_date()
        ' A new company's config form opens with no message box and shows its defaults; a save
        ' must rename the main window, reopening must read the saved values back, and two bad
        ' inputs must each be refused with their own message.
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Dim f As frm_company_config = Program.Forms.frm_company_config
                       f.Show()
                       Assert.Empty(boxes.Texts)
                       Assert.Equal("Test Company " & company.Id, f.txt_company_name.Text)
                       Assert.Equal("Contact", f.TXT_SHORTNAME.Text)
                       Assert.Equal("0", f.Gross_Profit.Text)

                       ' The tax box is checked and a valid rate is entered so this first save
                       ' passes, and 2026-04-01 is kept as the from date for the later checks.
                       f.txt_company_name.Text = "Renamed Co"
                       f.chk_tax.Checked = True
                       f.txt_tax.Text = "12.5"
                       f.msk_from.Value = New Date(2026, 4, 1)
                       f.msk_to.Value = New Date(2027, 3, 31)
                       f.Button1.PerformClick()
                       Assert.Contains("Successfully Modified", boxes.Last)
                       Assert.Equal("Renamed Co", Program.Forms.MDI.Text)
                       Assert.Equal("Renamed Co", Program.Forms.MDI.lbl_company.Text)
                       f.Close()

                       f = Program.Forms.frm_company_config
                       f.Show()
                       Assert.Equal("Renamed Co", f.txt_company_name.Text)
                       Assert.Equal(New Date(2026, 4, 1), f.msk_from.Value.Date)
                       Assert.Equal("12.5", f.txt_tax.Text)
                       ' A from date of 2027-04-01 lies after the to date of 2027-03-31, so this
                       ' save must be refused.
                       f.msk_from.Value = New Date(2027, 4, 1)
                       f.Button1.PerformClick()
                       Assert.Contains("must be Lower", boxes.Last)
                       ' The dates are put back in order first, so the refusal that follows can
                       ' only come from the tax rate of 120.
                       f.msk_from.Value = New Date(2026, 4, 1)
                       f.txt_tax.Text = "120"
                       f.Button1.PerformClick()
                       Assert.Contains("Valid Tax", boxes.Last)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Settings_are_applied_and_read_back_with_their_page_settings_and_a_wrong_password_is_refused()
        Ui.Run(Sub()
                   Using company As New TestCompany, boxes As New Dialogs
                       Environment.CurrentDirectory = Path.GetTempPath()
                       Dim f As frm_option = Program.Forms.frm_option
                       f.Show()
                       Assert.Equal(company.Id, f.txt_company.Text)
                       ' Entering only the current password, with no new one, must ask for a new
                       ' password before anything is saved.
                       f.txt_current.Text = "secret"
                       f.cmd_apply.PerformClick()
                       Assert.Contains("new password", boxes.Last)
                       f.txt_current.Text = "wrong"
                       f.txt_new.Text = "next"
                       f.txt_confirm.Text = "next"
                       f.cmd_apply.PerformClick()
                       Assert.Contains("Current Password Not match", boxes.Last)

                       ' The password boxes are cleared so that this apply saves only the notes,
                       ' the tax choice and the page settings.
                       f.txt_current.Text = ""
                       f.txt_new.Text = ""
                       f.txt_confirm.Text = ""
                       f.txt_invoice_Notes.Text = "Goods once sold are not taken back."
                       f.chk_tax_val.Checked = True
                       f.PrintTextControl.DefaultPageSettings.Landscape = True
                       ' Margins takes left, right, top and bottom, so Top reads back as 60 and
                       ' Right as 50 below.
                       f.PrintTextControl.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(40, 50, 60, 70)
                       f.cmd_apply.PerformClick()
                       Assert.Contains("Updated Succesfully", boxes.Last)

                       f = Program.Forms.frm_option
                       f.Show()
                       Assert.Equal("Goods once sold are not taken back.", f.txt_invoice_Notes.Text)
                       Assert.True(f.chk_tax_val.Checked)
                       Assert.True(f.PrintTextControl.DefaultPageSettings.Landscape)
                       Assert.Equal(60, f.PrintTextControl.DefaultPageSettings.Margins.Top)
                       ' The first element of Company_Setting.BIN must carry the page settings,
                       ' including the right margin.
                       Dim setting As frm_option.Contact_Setting = CType(Read_File("Company_Setting.BIN")(0), frm_option.Contact_Setting)
                       Assert.Equal(50, setting.Page_type.Margins.Right)
                       ' The stock report, printed after seeding one item, must pick up the
                       ' landscape setting stored above.
                       Seed("Item_Creation.BIN", Item(1, "I1", "Shirt", 10))
                       Dim report As RPT_STOCK = Program.Forms.RPT_STOCK
                       report.Show()
                       report.cmd_show.PerformClick()
                       report.cmd_print.PerformClick()
                       Assert.True(report.PrintTextControl.DefaultPageSettings.Landscape)

                       f.txt_current.Text = "secret"
                       f.txt_new.Text = "changed"
                       f.txt_confirm.Text = "changed"
                       f.cmd_apply.PerformClick()
                       ' The last company in the login list is taken to be the test company; the
                       ' old password must fail and the new one must log in.
                       Dim login As Frm_Select_Company = Program.Forms.Frm_Select_Company
                       login.Show()
                       login.cmb_company.SelectedIndex = login.cmb_company.Items.Count - 1
                       login.txt_user.Text = "admin"
                       login.txt_password.Text = "secret"
                       login.cmd_ok.PerformClick()
                       Assert.Contains("Invalid", boxes.Last)
                       login.txt_password.Text = "changed"
                       login.cmd_ok.PerformClick()
                       Assert.False(login.Visible)
                       ' Neither the company file nor the settings file may hold the new password
                       ' as plain text.
                       Assert.DoesNotContain("changed", File.ReadAllText(TestCompany.JmdPath) & File.ReadAllText(str_path & "\Company_Setting.BIN"))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub A_backup_copies_the_company_files_and_a_restore_copies_them_back_each_registered()
        Ui.Run(Sub()
                   Dim target As String = Path.Combine(Path.GetTempPath(), "zenretix-backup-" & Guid.NewGuid().ToString("N"))
                   Directory.CreateDirectory(target)
                   Try
                       Using company As New TestCompany, boxes As New Dialogs
                           ' Turning backslashes into slashes lets the Path functions resolve
                           ' str_path where the separator is "/".
                           Dim companyFolder As String = Path.GetFullPath(str_path.Replace("\", "/"))
                           ' The backup register is removed and the restore register is filled
                           ' with junk, so both forms start from a missing or unreadable register.
                           File.Delete(Path.Combine(companyFolder, "Backup_Register.BIN"))
                           File.WriteAllText(Path.Combine(companyFolder, "Restore_Register.BIN"), "damaged")
                           Dim backup As Frm_Backup = Program.Forms.Frm_Backup
                           backup.Show()
                           backup.Dir1.Path = companyFolder
                           backup.dir2.Path = target
                           Assert.Equal(companyFolder, backup.lbl_source.Text)
                           Assert.Contains("Item_Creation.BIN", backup.File1.Items.Cast(Of String)())
                           backup.cmd_backup.PerformClick()
                           Assert.Contains("successfully", boxes.Last)
                           ' After one registered backup the form shows 2 as the next serial.
                           Assert.Equal("2", backup.lbl_sno.Text)
                           Dim copy As String = Directory.GetDirectories(target).Single()
                           Assert.True(File.Exists(Path.Combine(copy, "Party_Creation.BIN")))
                           Assert.Equal(1, Read_File("Backup_Register.BIN").Count)
                           ' The test waits one second before the second backup and expects a
                           ' second folder next to the first one.
                           Threading.Thread.Sleep(1000)
                           backup.cmd_backup.PerformClick()
                           Assert.Equal(2, Directory.GetDirectories(target).Length)

                           ' The company file is emptied and the backup copy is marked "restored",
                           ' so the check after the restore proves that the restore copied the
                           ' file back.
                           File.WriteAllText(Path.Combine(companyFolder, "Party_Creation.BIN"), "")
                           File.WriteAllText(Path.Combine(copy, "Party_Creation.BIN"), "restored")
                           Dim restore As Frm_restoreR = Program.Forms.Frm_restoreR
                           restore.Show()
                           ' A register holding junk counts here as empty, so the first restore is
                           ' numbered 1.
                           Assert.Equal("1", restore.lbl_sno.Text)
                           restore.Dir1.Path = copy
                           restore.dir2.Path = companyFolder
                           restore.cmd_backup.PerformClick()
                           Assert.Contains("Restore", boxes.Last)
                           Assert.Equal("restored", File.ReadAllText(Path.Combine(companyFolder, "Party_Creation.BIN")))
                           Assert.Equal(1, Read_File("Restore_Register.BIN").Count)
                       End Using
                   Finally
                       ' The backup folder is removed even when an assertion fails.
                       Directory.Delete(target, True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub About_answers_no_response_for_an_unreachable_site_and_closes_on_OK()
        Ui.Run(Sub()
                   Using boxes As New Dialogs
                       Dim f As About_us = Program.Forms.About_us
                       f.Show()
                       Dim link As New LinkLabel.Link(0, f.link_webpage.Text.Length)
                       ' OnLinkClicked is protected, so reflection raises the click; with the site
                       ' unreachable, the form must report that it cannot connect.
                       f.link_webpage.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.link_webpage, {New LinkLabelLinkClickedEventArgs(link)})
                       Assert.Contains("Unable to connect to the site", boxes.Last)
                       f.Button1.PerformClick()
                       Assert.False(f.Visible)
                   End Using
               End Sub)
    End Sub
End Class
