Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Public Class Frm_company_creation
    Const FILE_NAME As String = "Company_Confing.JMD"

    ''' <summary>
    ''' Instances of this structure are written with BinaryFormatter into the new company's
    ''' Company_Config.BIN, so it needs the Serializable attribute. BinaryFormatter stores each
    ''' field under its name, so renaming or removing a field changes how files that were already
    ''' written read back.
    ''' </summary>
    <Serializable()> Public Structure Struct_Company_Creation
        Dim Config_sno As Integer
        Dim Config_companyname As String
        Dim Config_Shortname As String
        Dim Config_Contact_name As String
        Dim config_year_to As String
        Dim config_year_from As String
        Dim config_billingaddress As String
        Dim Config_Zipcode As String
        Dim config_city As String
        Dim config_state As String
        Dim config_country As String
        Dim Config_EMAIL As String
        Dim Config_Url As String
        Dim Gross_Profit_Caror As Double
        ''' <summary>
        ''' Button1_Click sets this to 1 when chk_tax is checked and to 0 otherwise.
        ''' </summary>
        Dim Config_applytax As Integer
        ''' <summary>
        ''' Comes from Val(txt_tax.Text). When tax is checked, Save only lets through a value that
        ''' is not zero and not above 99.
        ''' </summary>
        Dim Config_Valuetax As Double
        Dim Config_material_TYPE As String
        Dim Config_Panno As String
        Dim Config_Tanno As String
        Dim LasT_year_Company As String
        Dim Config_Ward As String
        Dim Config_District As String
        Dim Config_Shipping As String
        Dim Config_Telephone As String
        Dim Config_MOBILE As String
        Dim Config_Fax As String
        Dim Config_Destination As String
        Dim Config_Shipping_address As String
        Dim Config_profit_type As String
    End Structure

    ''' <summary>
    ''' All text boxes share this one flag. For each keystroke, a box's KeyDown handler sets it and
    ''' then the same box's KeyPress handler reads it, which works because KeyDown always fires
    ''' before KeyPress. Most boxes set it True for every key except Backspace, so once a length
    ''' limit is reached, typing is blocked but Backspace still deletes.
    ''' </summary>
    Private nonNumberEntered As Boolean = False

    ''' <summary>
    ''' Closing the form goes through the same path as Button2, which hides this form and shows
    ''' Frm_Select_Company. The close itself still goes ahead, because e.Cancel is never set.
    ''' </summary>
    Private Sub Frm_company_creation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call Button2_Click(Button2, New System.EventArgs())
    End Sub

    Private Sub Frm_company_creation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call Button2_Click(Button2, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Resets every input so each visit starts blank. txt_tax starts disabled to match the
    ''' unchecked chk_tax. Setting Checked to False when it is already False raises no
    ''' CheckedChanged event, so the Enabled line here is what makes the two agree.
    ''' </summary>
    Private Sub Frm_company_creation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt_tax.Enabled = False
        txt_id.Text = ""
        txt_company_address.Text = ""
        TXT_companyname.Text = ""
        txt_city.Text = ""
        Cmb_Country.Text = ""
        txt_url.Text = ""
        txt_email.Text = ""
        Txt_confirm.Text = ""
        txt_user.Text = ""
        txt_password.Text = ""
        TextBox1.Text = ""
        txt_contactname.Text = ""
        txt_state.Text = ""
        txt_zipcode.Text = ""
        txt_telephone.Text = ""
        txt_mobile.Text = ""
        txt_fax.Text = ""
        chk_tax.Checked = False
        txt_tax.Text = ""
    End Sub

    ''' <summary>
    ''' Hides the form rather than disposing it and hands control back to the company selection form
    ''' through its default instance.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
        Frm_Select_Company.Show()
    End Sub

    ''' <summary>
    ''' Save runs in stages. It checks the fields in order and stops at the first failure, putting
    ''' focus on the offending control. It then loads the company list from Test.JMD, rejects a
    ''' duplicate ID, appends a new record and rewrites the list. Last, it creates the company
    ''' folder with its data files and writes the configuration structure. Any runtime error after
    ''' the next line jumps to Err_Save.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo Err_Save

        Dim stream As FileStream
        Dim formatter As BinaryFormatter

        Dim Position As Integer
        Dim i, j As Integer

        ' Trim means a field holding only spaces counts as empty.
        If Trim(txt_id.Text) = "" Then
            MsgBox("Please enter company ID.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            txt_id.Focus()
            Exit Sub
        End If

        If Trim(TXT_companyname.Text) = "" Then
            MsgBox("Please enter company name.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            TXT_companyname.Focus()
            Exit Sub
        End If


        If Trim(txt_contactname.Text) = "" Then
            MsgBox("Please enter contact person name.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            txt_contactname.Focus()
            Exit Sub
        End If

        If Trim(txt_company_address.Text) = "" Then
            MsgBox("Please enter billing address.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            txt_company_address.Focus()
            Exit Sub
        End If

        If Trim(txt_city.Text) = "" Then
            MsgBox("Please enter city name.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            txt_city.Focus()
            Exit Sub
        End If

        If Trim(txt_state.Text) = "" Then
            MsgBox("Please enter state name.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            txt_state.Focus()
            Exit Sub
        End If

        If Trim(Cmb_Country.Text) = "" Then
            MsgBox("Please enter country name.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            Cmb_Country.Focus()
            Exit Sub
        End If


        If txt_email.Text <> "" Then
        End If

        If txt_url.Text <> "" Then
        End If

        ' Val returns 0 for empty or non-numeric text, so "", "abc", "0" and ".00" all stop here
        ' when tax is checked.
        If chk_tax.Checked = True And Val(txt_tax.Text) = 0 Then
            MsgBox("Please Enter the value of Tax.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            chk_tax.Focus()
            Exit Sub
        End If

        If chk_tax.Checked = True Then
            ' The upper bound is inclusive: 99 passes, while 99.01 and 150 are rejected.
            If Val(txt_tax.Text) > 99 Then
                MsgBox("Please enter valid value.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
                txt_tax.Focus()
                Exit Sub
            End If
        End If

        If Trim(txt_user.Text) = "" Then
            MsgBox("Please enter user name.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            txt_user.Focus()
            Exit Sub
        End If

        If Trim(txt_password.Text) = "" Then
            MsgBox("Please enter password.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            txt_password.Focus()
            Exit Sub
        End If

        ' This check runs after the empty-password check, so an empty confirmation that does not
        ' match a non-empty password gets the same message here.
        If txt_password.Text <> Txt_confirm.Text Then
            MsgBox("Please verify your password.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            Txt_confirm.Focus()
            Exit Sub
        End If

        If Trim(Txt_confirm.Text) = "" Then
            MsgBox("Please verify your password.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
            Txt_confirm.Focus()
            Exit Sub
        End If

        Dim Companies As ArrayList
        Dim binFormatter As BinaryFormatter

        Companies = New ArrayList()
        binFormatter = New BinaryFormatter()
        Position = 0
        ' Create_File is called on the company registry path before File.OpenRead. OpenRead throws
        ' FileNotFoundException when the file does not exist, which would end up at Err_Save.
        Call Create_File(Application.StartupPath & "\" & "Test.JMD")
        Dim str_file_name As String = Application.StartupPath & "\" & "Test.JMD"
        Dim myStream_2 As FileStream = File.OpenRead(str_file_name)

        binFormatter = New BinaryFormatter()
        ' A zero-length file means no companies have been saved yet. Deserializing an empty stream
        ' would throw, so Companies stays an empty ArrayList.
        If myStream_2.Length > 0 Then
            Companies = DirectCast(binFormatter.Deserialize(myStream_2), ArrayList)
        End If
        binFormatter = Nothing
        Position = 0
        myStream_2.Close()

        Dim company_record_check As New Company_Record()
        Dim max_sno As Integer
        ' Position stays 0 on the first pass and then goes up by one each pass, so it always
        ' equals i. For three records the indexes read are 0, 1 and 2. With no records the body
        ' never runs and max_sno keeps its default of 0.
        For i = 0 To Companies.Count - 1
            If i <> 0 And Position < Companies.Count - 1 Then
                Position = Position + 1
            End If
            company_record_check = CType((Companies(Position)), Company_Record)

            ' The new ID is compared after trimming, so " A1 " collides with an existing "A1".
            If company_record_check.Company_Id = Trim(txt_id.Text) Then
                MsgBox("Company ID already exist.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Sample Inventory Management")
                txt_id.Focus()
                Exit Sub
            End If
            ' Tracks the highest serial number on file. For records numbered 1, 2 and 5, max_sno
            ' ends as 5 and the new record gets 6.
            If company_record_check.s_no > max_sno Then
                max_sno = company_record_check.s_no
            End If

        Next

        ' The folder name joins the prefix with the current maximum serial number. With no
        ' companies yet, max_sno is 0 and the folder is "PDSL990". When the highest serial is 5,
        ' it is "PDSL995".
        Dim folder_name As String = "PDSL99" & Val(max_sno)
        Position = 0
        company_record_check = New Company_Record()
        company_record_check.s_no = max_sno + 1
        company_record_check.User_Name = txt_user.Text
        ' The password is stored as the result of Hash_Password, not as the typed text.
        company_record_check.Password = Hash_Password(txt_password.Text)
        company_record_check.Folder_Name = "PDSL99" & Val(max_sno)
        company_record_check.Company_Id = Trim(txt_id.Text)
        company_record_check.Company_name = TXT_companyname.Text
        ' ArrayList.Add returns the index the new record landed at, which is the last slot.
        Position = Companies.Add(company_record_check)

        ' File.Create truncates any existing Test.JMD, so the whole list, including every earlier
        ' company and the new one, is written again as a single ArrayList. Seeking to End on the
        ' freshly truncated file leaves the position at 0.
        Dim inStream_1 As FileStream = File.Create(Application.StartupPath & "\" & "Test.JMD")
        inStream_1.Seek(0, System.IO.SeekOrigin.End)
        binFormatter = New BinaryFormatter()
        binFormatter.Serialize(inStream_1, Companies)
        inStream_1.Close()
        binFormatter = Nothing

        ' CreateDirectory does nothing if the folder already exists, so rerunning after a partial
        ' failure does not throw here.
        System.IO.Directory.CreateDirectory(Application.StartupPath & "\" & folder_name)
        ' str_path is not declared in this class. It is set here to the new company folder and
        ' used below to open Company_Config.BIN.
        str_path = Application.StartupPath & "\" & folder_name
        ' Each call creates one data file for the new company inside its folder. The configuration
        ' file comes first because it is written to right after this list.
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Company_Config" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Party_Creation" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Currency_Creation" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Category_Creation" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Item_Creation" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Backup_Register" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Expences_Register" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Group_Creation" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Income_Register" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Material_Master" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Order_Master" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Restore_Register" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Shade_Creation" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Summery_Report" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Unit_Creation" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Color_Creation" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Company_Setting" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Expenses_Summery" & ".BIN")
        Call Create_File(Application.StartupPath & "\" & folder_name & "\" & "Expenses_Detail" & ".BIN")

        ' Fields that the form does not collect are set explicitly to empty strings or zero.
        Dim str_company_config As New Struct_Company_Creation

        If chk_tax.Checked = True Then
            str_company_config.Config_applytax = 1
        Else
            str_company_config.Config_applytax = 0
        End If

        str_company_config.config_billingaddress = txt_company_address.Text
        str_company_config.config_city = txt_city.Text
        str_company_config.Config_companyname = TXT_companyname.Text
        str_company_config.Config_Contact_name = txt_contactname.Text
        str_company_config.Config_Contact_name = txt_contactname.Text
        str_company_config.config_country = Cmb_Country.Text
        str_company_config.Config_Destination = TextBox1.Text
        str_company_config.Config_District = ""
        str_company_config.Config_EMAIL = txt_email.Text
        str_company_config.Config_Fax = txt_fax.Text
        str_company_config.Config_material_TYPE = ""
        str_company_config.Config_MOBILE = txt_mobile.Text
        str_company_config.Config_Panno = ""
        str_company_config.Config_Shipping = ""
        str_company_config.Config_Shipping_address = ""
        str_company_config.Config_Shortname = ""
        ' Set to 1 because this structure is the only one written to the new configuration file.
        str_company_config.Config_sno = 1
        str_company_config.config_state = txt_state.Text
        str_company_config.Config_Tanno = ""
        str_company_config.Config_Telephone = txt_telephone.Text
        str_company_config.Config_Url = txt_url.Text
        ' On LostFocus the tax text is reformatted to two decimals, and Val parses it back:
        ' "12.50" is stored as 12.5. The value is stored even when tax is unchecked, whereas
        ' Config_applytax records whether it applies.
        str_company_config.Config_Valuetax = Val(txt_tax.Text)
        str_company_config.Config_Ward = ""
        str_company_config.config_year_from = ""
        str_company_config.config_year_to = ""
        str_company_config.Config_Zipcode = txt_zipcode.Text
        str_company_config.Gross_Profit_Caror = 0
        str_company_config.LasT_year_Company = ""
        str_company_config.Config_profit_type = ""
        ' File.OpenWrite opens the existing file without truncating it. Seeking to End means the
        ' structure is written after any bytes already in the file.
        stream = File.OpenWrite(str_path & "\" & "Company_Config" & ".BIN")

        stream.Seek(0, System.IO.SeekOrigin.End)
        formatter = New BinaryFormatter()

        formatter.Serialize(stream, str_company_config)

        ' The message box is modal, so the configuration stream stays open until the user
        ' dismisses it and the next statement closes it.
        MsgBox("Company " & TXT_companyname.Text & "  is successfully Created.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Sample Inventory Management")
        stream.Close()
        ' Me.Close raises FormClosing, which runs Button2_Click. The lines after it then show the
        ' selection form again and make sure it is in the taskbar and has focus.
        Me.Close()
        Frm_Select_Company.ShowInTaskbar = True
        Frm_Select_Company.Visible = True
        Frm_Select_Company.Show()
        Frm_Select_Company.Focus()
        Exit Sub

' Closes the registry read stream if it was opened. Closing a FileStream that is already closed
' does nothing, so this is harmless for errors raised after the registry was read. The error
' description is used as both the message and the title.
Err_Save:
        If myStream_2 IsNot Nothing Then myStream_2.Close()
        MsgBox(Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Err.Description)
    End Sub

    ''' <summary>
    ''' Keeps the tax amount box usable only while tax applies.
    ''' </summary>
    Private Sub chk_tax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_tax.CheckedChanged
        If chk_tax.Checked = True Then
            txt_tax.Enabled = True
        Else
            txt_tax.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the next control by sending a Tab keystroke. Any other key except Backspace
    ''' sets the shared flag, so the KeyPress check below can refuse it.
    ''' </summary>
    Private Sub TXT_companyname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_companyname.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If

    End Sub

    ''' <summary>
    ''' Limits the name to 60 characters. When the text already has 60, a letter beeps and is
    ''' dropped, while Backspace still works because KeyDown cleared the flag. Pasted text does not
    ''' raise KeyPress, so pasting is not limited here.
    ''' </summary>
    Private Sub TXT_companyname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_companyname.KeyPress
        If Len(TXT_companyname.Text) > 59 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_companyname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_companyname.TextChanged

    End Sub

    Private Sub txt_contactname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_contactname.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If


    End Sub

    Private Sub txt_contactname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_contactname.KeyPress
        ' Same pattern as the company name, with a 40-character limit.
        If Len(txt_contactname.Text) > 39 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_city_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_city.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If

    End Sub

    Private Sub txt_city_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_city.KeyPress
        ' City is limited to 20 characters in the same way.
        If Len(txt_city.Text) > 19 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_city_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_city.TextChanged

    End Sub

    Private Sub txt_state_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_state.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If

    End Sub

    Private Sub txt_state_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_state.KeyPress

        ' State is limited to 20 characters.
        If Len(txt_state.Text) > 19 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub txt_state_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_state.TextChanged

    End Sub

    Private Sub cmb_country_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmb_country_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txt_zipcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_zipcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If

    End Sub

    Private Sub txt_zipcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_zipcode.KeyPress

        ' The zip code is limited to 10 characters. Its KeyDown sets the flag for any key, so
        ' letters are not filtered here.
        If Len(txt_zipcode.Text) > 9 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_zipcode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_zipcode.TextChanged

    End Sub

    Private Sub txt_email_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_email.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If

    End Sub

    Private Sub txt_email_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_email.KeyPress

        ' E-mail is limited to 40 characters. Save does no format check on it.
        If Len(txt_email.Text) > 39 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_email_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_email.TextChanged

    End Sub

    Private Sub txt_url_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_url.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub txt_url_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_url.KeyPress

        ' URL is limited to 40 characters.
        If Len(txt_url.Text) > 39 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_url_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_url.TextChanged

    End Sub

    Private Sub txt_telephone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_telephone.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        ' The flag is always False here, so the telephone KeyPress only enforces its 15-character
        ' limit and never beeps.
        nonNumberEntered = False

    End Sub

    Private Sub txt_telephone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_telephone.KeyPress

        ' When the text already holds 15 characters, every KeyPress is marked handled, including
        ' control characters.
        If nonNumberEntered = True Or Len(txt_telephone.Text) > 14 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_telephone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_telephone.TextChanged

    End Sub

    Private Sub txt_mobile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_mobile.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub txt_mobile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_mobile.KeyPress

        ' Mobile never touches the shared flag. It only stops input once the text is 15 characters
        ' long.
        If Len(txt_mobile.Text) > 14 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_mobile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_mobile.TextChanged

    End Sub

    Private Sub txt_fax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_fax.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub txt_fax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_fax.KeyPress

        ' Fax is limited to 15 characters, with the same beep and Backspace exemption as the other
        ' flagged boxes.
        If Len(txt_fax.Text) > 14 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_fax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_fax.TextChanged

    End Sub

    Private Sub chk_tax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chk_tax.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub chk_tax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chk_tax.KeyPress

    End Sub

    Private Sub txt_tax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_tax.KeyDown

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Lets a key through only if the text would stay numeric with the new character added at the
    ''' end. For example, "12" plus "3" is accepted, "12" plus "." gives "12." and is accepted, a
    ''' second "." gives "12.." and is refused, and letters are refused. Control characters such as
    ''' Backspace always pass. The check appends to the end whatever the caret position.
    ''' </summary>
    Private Sub txt_tax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_tax.KeyPress

        Dim thisTextBox As TextBox 'Defines the textbox being used
        thisTextBox = DirectCast(sender, TextBox)

        'Handles digits and negative sign
        If IsNumeric(e.KeyChar) And Not e.KeyChar = "-" Then
            ' IsNumeric of a single character is True only for digits. The minus sign is excluded
            ' so it reaches its own branch.
            e.Handled = Not IsNumeric(thisTextBox.Text & e.KeyChar)

            'Handles the decimal point
        ElseIf e.KeyChar = "." Then
            ' A decimal point is also accepted when it would replace a selected ".".
            If Not (thisTextBox.SelectedText = "." Or IsNumeric(thisTextBox.Text & e.KeyChar)) Then
                e.Handled = True
            End If

            'Handles the negative sign
        ElseIf e.KeyChar = "-" Then
            ' A minus sign is accepted only with the caret at position 0 and when the text does
            ' not already start with "-".
            If (Not thisTextBox.SelectionStart = 0) Or Strings.Left(thisTextBox.Text, 1) = "-" Then
                e.Handled = True
            End If

            'Handles other characters such as letters
        Else
            If Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If

        End If
    End Sub

    Private Sub txt_tax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_tax.Leave

    End Sub

    Private Sub txt_tax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_tax.LostFocus
        ' Normalizes the text to two decimals: "7" becomes "7.00". Empty text gives Val 0, which
        ' formats as ".00" and still fails the tax-is-zero check in Save.
        txt_tax.Text = Format(Val(txt_tax.Text), "#.00")
    End Sub

    Private Sub txt_tax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_tax.TextChanged

    End Sub

    Private Sub txt_user_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_user.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If

    End Sub

    Private Sub txt_user_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_user.KeyPress

        If Len(txt_user.Text) > 19 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_user_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_user.TextChanged

    End Sub

    Private Sub txt_password_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_password.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        ' The flag is cleared for every key and set only for Space. The KeyPress handler therefore
        ' beeps on and rejects spaces, while other characters get through.
        nonNumberEntered = False
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
        If e.KeyCode = Keys.Space Then
            nonNumberEntered = True
        End If
    End Sub

    Private Sub txt_password_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_password.KeyPress

        ' Because this check also needs the flag, it reacts only to Space, so the length here does
        ' not limit other characters.
        If Len(txt_password.Text) > 14 Then

            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If


        If nonNumberEntered = True Then
            Beep()
            e.Handled = True
        End If

    End Sub

    Private Sub txt_password_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_password.TextChanged

    End Sub

    Private Sub txt_contactname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_contactname.TextChanged


    End Sub

    ''' <summary>
    ''' This box feeds Config_Destination. Unlike most boxes, Enter does not move focus here.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If

    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        ' Limited to 100 characters, with Backspace still allowed through the flag.
        If Len(TextBox1.Text) > 99 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' The confirmation box has only Enter-to-Tab handling and no length filter. Save compares it
    ''' with txt_password.
    ''' </summary>
    Private Sub Txt_confirm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_confirm.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Txt_confirm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_confirm.TextChanged

    End Sub

    ''' <summary>
    ''' This is the handler actually wired to Cmb_Country through its Handles clause. It also sets
    ''' the flag for the 20-character limit below.
    ''' </summary>
    Private Sub Cmb_Country_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cmb_Country.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If

    End Sub

    Private Sub Cmb_Country_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Country.KeyPress

        ' The country text is limited to 20 characters, whether typed or completed from the list.
        If Len(Cmb_Country.Text) > 19 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' The billing address has no Enter-to-Tab handling, only the flag used by its 100-character
    ''' limit.
    ''' </summary>
    Private Sub txt_company_address_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_company_address.KeyDown

        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub


    Private Sub txt_company_address_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_company_address.KeyPress

        ' The billing address is limited to 100 characters.
        If Len(txt_company_address.Text) > 99 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The company ID has no length or character filter. Save trims it and checks it is unique.
    ''' </summary>
    Private Sub txt_id_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_id.KeyDown

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Clears the menu every time it opens, so any items it held are removed before it is
    ''' displayed.
    ''' </summary>
    Private Sub HandlePopup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        ContextMenu1.MenuItems.Clear()
    End Sub
End Class
