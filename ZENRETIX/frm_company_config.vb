Imports System.Runtime.Serialization.Formatters.Binary
Imports System
Imports System.IO
Imports System.Threading.Thread

Public Class frm_company_config
    Dim Str_Shortname As String
    Dim Str_Profit_type As String
    Dim str_contect_name As String
    ''' <summary>
    ''' Together with str_state, str_country and str_zipcode, holds a value read from the file at
    ''' load that no control displays, so that Button1_Click can copy it back and a save does not
    ''' blank it.
    ''' </summary>
    Dim str_city As String
    Dim str_state As String
    Dim str_country As String
    Dim str_zipcode As String
    Dim str_mobile As String
    Dim str_telephone As String
    ''' <summary>
    ''' Scratch target for the Date.Parse calls in Button1_Click, where only whether the parse
    ''' throws matters.
    ''' </summary>
    Dim Date1 As DateTime
    ''' <summary>
    ''' Shared by every length-capped box and by cmb_profit. Each KeyDown sets it True, and
    ''' Backspace sets it False. The KeyPress for the same control reads it straight after, because
    ''' KeyDown fires before KeyPress for the same key.
    ''' </summary>
    Public nonNumberEntered As Boolean = False

    Dim int_TAX As Integer
    Dim it As Integer = 0

    ''' <summary>
    ''' Escape anywhere the form receives the key asks for confirmation and closes the form only on
    ''' Yes, without saving.
    ''' </summary>
    Private Sub frm_company_config_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            If MsgBox("Are You Sure Want to Exit ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Stockbridge Inventory Management") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        End If
    End Sub

    Private Sub frm_company_config_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any runtime error from here on, such as OpenRead on a missing file or a failing
        ' Deserialize, jumps to err_comp. Controls filled before the failure keep their values,
        ' and the rest keep their designer defaults.
        On Error GoTo err_comp
        ' Default period end of one year after the start, e.g. a start on 29 February gives 28
        ' February of the next year. A successful read replaces both values from the file further
        ' down.
        msk_to.Value = msk_from.Value.AddYears(1)
        Dim st As New Frm_company_creation.Struct_Company_Creation
        ' On an empty file Deserialize is skipped, so st keeps the value this Nothing gave it when
        ' the fields are read below.
        st = Nothing
        Dim fs As FileStream = File.OpenRead(str_path & "\Company_Config.BIN")
        Dim bf As New BinaryFormatter
        ' Every type the formatter must resolve while reading the stream goes through the
        ' Config_Binder instance set here, before Deserialize is called.
        bf.Binder = New Config_Binder
        ' Length zero means nothing to read; deserializing an empty stream would throw instead.
        If fs.Length > 0 Then
            st = bf.Deserialize(fs)
        End If
        ' The stream is closed before the controls are filled, so a later assignment error reaches
        ' err_comp with fs already closed; closing it again there has no further effect.
        fs.Close()
        txt_company_name.Text = st.Config_companyname
        ' Config_applytax is 1 for taxed and 0 otherwise, matching what Button1_Click writes.
        If st.Config_applytax = 1 Then
            ' Setting Checked raises chk_tax_CheckedChanged_1 when the value changes, which
            ' enables txt_tax; the Else branch disables it directly.
            chk_tax.Checked = True
            txt_tax.Text = Val(st.Config_Valuetax)
        Else
            chk_tax.Checked = False
            txt_tax.Enabled = False
        End If
        ' TXT_SHORTNAME shows the contact name. On save its text goes into both Config_Shortname
        ' and Config_Contact_name, so the two stay equal after any save from this form.
        TXT_SHORTNAME.Text = st.Config_Contact_name
        TXT_EMAIL.Text = st.Config_EMAIL
        TXT_ADDRESS.Text = st.config_billingaddress
        txt_fax.Text = st.Config_Fax
        TXT_URL.Text = st.Config_Url
        TXTDESTINATION.Text = st.Config_Destination
        ' TXT_WARD and TXT_DISTRICT are each assigned twice in this method, and the later lines
        ' win. TXT_WARD ends up holding Config_Telephone, and TXT_DISTRICT ends up holding
        ' Config_MOBILE, which is the same pairing Button1_Click writes back.
        TXT_WARD.Text = st.Config_Telephone
        TXT_DISTRICT.Text = st.Config_Ward
        ' These fields carry their values to the next save; only city, state, country and zipcode
        ' are read back by Button1_Click.
        str_zipcode = st.Config_Zipcode
        str_mobile = st.Config_MOBILE
        str_telephone = st.Config_Telephone
        str_contect_name = st.Config_Contact_name
        cmb_profit.Text = st.Config_profit_type
        str_city = st.config_city
        str_state = st.config_state
        str_country = st.config_country
        ' Overrides the one-year default set above with the stored period; a text that the date
        ' picker cannot take raises an error and jumps to err_comp.
        msk_from.Text = st.config_year_from
        msk_to.Text = st.config_year_to
        Gross_Profit.Text = st.Gross_Profit_Caror
        TXT_MAT.Text = st.Config_material_TYPE
        TXT_PAN.Text = st.Config_Panno
        TXT_TAN.Text = st.Config_Tanno
        TXT_LASTYEARNAME.Text = st.LasT_year_Company
        TXT_WARD.Text = st.Config_Telephone
        TXT_DISTRICT.Text = st.Config_MOBILE
        TXT_EMAIL.Text = st.Config_EMAIL

        Exit Sub
err_comp:
        ' fs is still Nothing when OpenRead itself failed, so the check avoids a second error
        ' inside the handler.
        If fs IsNot Nothing Then fs.Close()
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Closes the form without saving; edits since load are discarded.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates in a fixed order and stops at the first failure, focusing the offending control.
    ''' The order is company name, contact name, both dates, date order, then tax. Only when every
    ''' check passes does it rebuild the record and overwrite Company_Config.BIN.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim st As Frm_company_creation.Struct_Company_Creation
        st = New Frm_company_creation.Struct_Company_Creation

        ' An empty company name skips the remaining checks: the ElseIf chain ends the If, so
        ' nothing is saved even without an Exit Sub here.
        If Trim(txt_company_name.Text) = "" Then
            MsgBox("Please enter company name.", MsgBoxStyle.Exclamation, "Stockbridge Inventory Management")
            txt_company_name.Focus()
        ElseIf Trim(TXT_SHORTNAME.Text) = "" Then
            MsgBox("Please Enter Contact Person Name.", MsgBoxStyle.Exclamation, "Stockbridge Inventory Managment")
            TXT_SHORTNAME.Focus()
            Exit Sub
        Else
            Try
                ' Each date is parsed separately so the right picker gets focus. The result is
                ' only a parse test; the values actually compared and stored are the Text
                ' properties.
                Date1 = Date.Parse(msk_from.Text)
            Catch
                MsgBox("Please Enter Valid Date.", MsgBoxStyle.Exclamation, "Stockbridge Inventory Management")
                msk_from.Focus()
                Exit Sub
            End Try
            Try
                Date1 = Date.Parse(msk_to.Text)
            Catch
                MsgBox("Please Enter Valid Date.", MsgBoxStyle.Exclamation, "Stockbridge Inventory Management")
                msk_to.Focus()
                Exit Sub
            End Try
            ' Date.Compare returns 1 only when the start is later than the end, so equal dates are
            ' accepted as a valid period.
            If Date.Compare(CDate(msk_from.Text), CDate(msk_to.Text)) = 1 Then
                MsgBox("Financial From date must be Lower than to Date.", MsgBoxStyle.Exclamation, "Stockbridge Inventory Management")
                msk_from.Focus()
                Exit Sub
            End If

            ' A checked tax with a zero value is rejected. For example, a blank box becomes ".00"
            ' on losing focus, and Val(".00") is 0.
            If chk_tax.Checked = True And Val(txt_tax.Text) = 0 Then
                MsgBox("Please Enter Valid Tax Value.", MsgBoxStyle.Exclamation, "Stockbridge Inventory Management")
                txt_tax.Focus()
                Exit Sub
            End If
            ' Applies whether or not tax is checked, because Val reads the box text either way.
            ' For example, "100" gives 100 > 99.99 and is rejected, while "99.99" passes.
            If Val(txt_tax.Text) > 99.99 Then
                MsgBox("Please Enter Valid Tax Value.", MsgBoxStyle.Exclamation, "Stockbridge Inventory Management")
                txt_tax.Focus()
                Exit Sub
            End If

            Try
                ' The record always goes out with Config_sno 1; the file holds just this one
                ' record.
                st.Config_sno = 1
                st.Config_companyname = txt_company_name.Text
                st.Config_EMAIL = TXT_EMAIL.Text
                st.config_billingaddress = TXT_ADDRESS.Text
                st.Config_Fax = txt_fax.Text
                st.Config_Url = TXT_URL.Text
                st.Config_Destination = TXTDESTINATION.Text
                ' Mobile is read from TXT_DISTRICT and telephone from TXT_WARD, mirroring the last
                ' assignments in the Load handler. The same two boxes also feed Config_District
                ' and Config_Ward below.
                st.Config_MOBILE = TXT_DISTRICT.Text
                st.Config_Telephone = TXT_WARD.Text
                st.Config_Shortname = TXT_SHORTNAME.Text
                st.Config_Contact_name = TXT_SHORTNAME.Text
                ' Values kept from load rather than read from controls, so they round-trip
                ' unchanged.
                st.config_city = str_city
                st.config_state = str_state
                st.config_country = str_country
                st.config_year_from = msk_from.Text
                st.config_year_to = msk_to.Text
                st.Gross_Profit_Caror = Gross_Profit.Text
                st.Config_material_TYPE = TXT_MAT.Text
                st.Config_Panno = TXT_PAN.Text
                st.Config_Tanno = TXT_TAN.Text
                st.LasT_year_Company = TXT_LASTYEARNAME.Text
                st.Config_Ward = TXT_WARD.Text
                st.Config_District = TXT_DISTRICT.Text
                st.Config_profit_type = cmb_profit.Text
                ' With tax unchecked, both fields are written as 0 regardless of what txt_tax
                ' still shows.
                If chk_tax.Checked = True Then
                    st.Config_applytax = 1
                    st.Config_Valuetax = Val(txt_tax.Text)
                Else
                    st.Config_applytax = 0
                    st.Config_Valuetax = 0
                End If
                st.config_state = str_state
                st.config_city = str_city
                st.config_country = str_country
                st.Config_Zipcode = str_zipcode
                st.Config_MOBILE = TXT_DISTRICT.Text
                st.Config_Telephone = TXT_WARD.Text
                Try
                    ' The old file is removed first. File.Delete does not throw when the file is
                    ' absent, so only a real failure, such as a locked file, lands in this Catch.
                    ' That failure leaves the old file in place and saves nothing.
                    System.IO.File.Delete(str_path & "\Company_Config.BIN")
                Catch
                    MsgBox(Err.Description)
                    Exit Sub
                End Try
                ' Create_File runs with the same path before OpenWrite opens it for writing.
                Create_File(str_path & "\Company_Config.BIN")

                Dim fs As FileStream
                fs = System.IO.File.OpenWrite(str_path & "\Company_Config.BIN")
                ' Writing starts after any bytes already present when the file is opened. Load
                ' reads a single object from the start of the file.
                fs.Seek(0, SeekOrigin.End)
                Dim bf As New BinaryFormatter
                ' Any failure while opening or writing falls to the outer Catch. The success
                ' message and the MDI update are then skipped, and fs is left unclosed on that
                ' path.
                bf.Serialize(fs, st)
                fs.Close()
                MsgBox("Company Configuration is Successfully Modified.", MsgBoxStyle.Information, "Successfully Modified ")
                ' The main window caption, its company label and the global Str_Company_Name are
                ' updated only after the file was written.
                MDI.Text = Me.txt_company_name.Text
                Str_Company_Name = Me.txt_company_name.Text
                MDI.lbl_company.Text = Str_Company_Name

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Information)
            End Try
        End If
    End Sub

    Private Sub txt_company_name_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_company_name.KeyDown
        ' Enter moves focus to the next control by sending a Tab keystroke; the same pattern
        ' recurs throughout the form.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub txt_company_name_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub msk_from_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles msk_from.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub msk_from_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub msk_to_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles msk_to.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub msk_to_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chk_tax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If chk_tax.Checked Then
            txt_tax.Enabled = True
        Else
            txt_tax.Enabled = False
        End If
    End Sub

    Private Sub chk_tax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub txt_tax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub txt_tax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txt_fax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub txt_fax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub TextBox10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TXTnarration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub TXTnarration_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

   
    ''' <summary>
    ''' Marks the next KeyPress as a character that counts toward the length cap, unless the key is
    ''' Backspace.
    ''' </summary>
    Private Sub TXT_SHORTNAME_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_SHORTNAME.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub TXT_SHORTNAME_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_SHORTNAME.KeyPress
        ' Len greater than 39 means 40 or more characters, so the 41st typed character is beeped
        ' and swallowed. Backspace still passes because its KeyDown cleared nonNumberEntered.
        If Len(TXT_SHORTNAME.Text) > 39 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_SHORTNAME_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_SHORTNAME.TextChanged

    End Sub

    Private Sub msk_from_MaskInputRejected_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub msk_to_MaskInputRejected_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub Gross_Profit_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles Gross_Profit.Invalidated

    End Sub

    Private Sub Gross_Profit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Gross_Profit.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    ''' <summary>
    ''' Lets through only keys that keep the text numeric. Each new character is tested as if it
    ''' were appended at the end, regardless of where the caret sits. Control characters such as
    ''' Backspace are never blocked.
    ''' </summary>
    Private Sub Gross_Profit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Gross_Profit.KeyPress
        Dim aa As Char
        aa = e.KeyChar
        Dim tb As System.Windows.Forms.TextBox = sender

        If IsNumeric(e.KeyChar) And Not e.KeyChar = "-" Then

            ' A digit is accepted only if the text with the digit appended still passes IsNumeric.
            e.Handled = Not IsNumeric(tb.Text & e.KeyChar)
        ElseIf e.KeyChar = "." Then

            ' A point is accepted when it would replace a selected point, or when appending it
            ' still parses. For example, "12" becomes "12." and is allowed, but "1.2" followed by
            ' "." fails and is blocked.
            If Not (tb.SelectedText = "." Or IsNumeric(tb.Text & e.KeyChar)) Then e.Handled = True

        ElseIf e.KeyChar = "-" Then

            ' Not binds only to the SelectionStart test. A minus is therefore blocked unless the
            ' caret is at position 0 and the text does not already start with "-".
            If Not (tb.SelectionStart = 0) Or Microsoft.VisualBasic.Left(tb.Text, 1) = "-" Then e.Handled = True

        ElseIf Not Char.IsControl(e.KeyChar) Then

            e.Handled = True
        End If


    End Sub

    Private Sub Gross_Profit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gross_Profit.LostFocus
        ' Normalises to two decimals on leaving the box: "12.5" becomes "12.50", and blank or zero
        ' becomes ".00" because "#" drops a leading zero.
        Gross_Profit.Text = Format(Val(Gross_Profit.Text), "#.00")

    End Sub

    Private Sub Gross_Profit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gross_Profit.TextChanged

    End Sub

    Private Sub chk_tax_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chk_tax.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub txt_tax_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_tax.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    ''' <summary>
    ''' Same numeric filter as Gross_Profit_KeyPress, applied to the tax box.
    ''' </summary>
    Private Sub txt_tax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_tax.KeyPress
        Dim aa As Char
        aa = e.KeyChar
        Dim tb As System.Windows.Forms.TextBox = sender

        If IsNumeric(e.KeyChar) And Not e.KeyChar = "-" Then

            e.Handled = Not IsNumeric(tb.Text & e.KeyChar)
        ElseIf e.KeyChar = "." Then

            If Not (tb.SelectedText = "." Or IsNumeric(tb.Text & e.KeyChar)) Then e.Handled = True

        ElseIf e.KeyChar = "-" Then

            If Not (tb.SelectionStart = 0) Or Microsoft.VisualBasic.Left(tb.Text, 1) = "-" Then e.Handled = True

        ElseIf Not Char.IsControl(e.KeyChar) Then

            e.Handled = True
        End If
    End Sub

    Private Sub txt_tax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_tax.LostFocus
        ' Same two-decimal normalisation. A tax box left blank thus reads ".00", which
        ' Button1_Click rejects when chk_tax is checked.
        txt_tax.Text = Format(Val(txt_tax.Text), "#.00")

    End Sub

    Private Sub txt_tax_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_tax.TextChanged

    End Sub

    Private Sub TXT_MAT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_MAT.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub TXT_MAT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_MAT.KeyPress
        ' Caps the material type at 60 characters using the shared flag; Backspace stays allowed.
        If Len(TXT_MAT.Text) > 59 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_MAT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_MAT.TextChanged

    End Sub

    Private Sub TXT_PAN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_PAN.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub TXT_PAN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_PAN.KeyPress
        ' Caps the PAN box at 20 characters, as TXT_TAN_KeyPress does for its box.
        If Len(TXT_PAN.Text) > 19 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_PAN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_PAN.TextChanged

    End Sub

    Private Sub TXT_TAN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_TAN.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub TXT_TAN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_TAN.KeyPress
        If Len(TXT_TAN.Text) > 19 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_TAN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_TAN.TextChanged

    End Sub

    Private Sub TXT_LASTYEARNAME_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_LASTYEARNAME.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub TXT_LASTYEARNAME_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_LASTYEARNAME.KeyPress
        ' Caps the field at 60 characters; TXT_WARD and TXT_DISTRICT below use the same limit.
        If Len(TXT_LASTYEARNAME.Text) > 59 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_LASTYEARNAME_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_LASTYEARNAME.TextChanged

    End Sub

    Private Sub TXT_WARD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_WARD.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub TXT_WARD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_WARD.KeyPress
        If Len(TXT_WARD.Text) > 59 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_WARD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_WARD.TextChanged

    End Sub

    Private Sub TXT_DISTRICT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_DISTRICT.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub TXT_DISTRICT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_DISTRICT.KeyPress
        If Len(TXT_DISTRICT.Text) > 59 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_DISTRICT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_DISTRICT.TextChanged

    End Sub

    Private Sub TXT_EMAIL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_EMAIL.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub TXT_EMAIL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_EMAIL.KeyPress
        ' Caps the email at 40 characters; no format check is made here or on save.
        If Len(TXT_EMAIL.Text) > 39 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_EMAIL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_EMAIL.TextChanged

    End Sub

    Private Sub TXT_ADDRESS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_ADDRESS.KeyDown
        ' Unlike the other capped boxes, Enter leaves nonNumberEntered untouched here, and only
        ' other keys set or clear it.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        Else
            nonNumberEntered = True
            If e.KeyCode = Keys.Back Then
                nonNumberEntered = False
            End If
        End If
    End Sub

    Private Sub TXT_ADDRESS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_ADDRESS.KeyPress
        ' Caps the address at 100 characters.
        If Len(TXT_ADDRESS.Text) > 99 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_ADDRESS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_ADDRESS.TextChanged

    End Sub

    Private Sub TXT_URL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_URL.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub TXT_URL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_URL.KeyPress
        ' Caps the URL box at 40 characters.
        If Len(TXT_URL.Text) > 39 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXT_URL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_URL.TextChanged

    End Sub

    Private Sub txt_fax_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_fax.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub txt_fax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_fax.KeyPress
        ' Caps the fax number at 15 characters; any characters are accepted up to that length.
        If Len(txt_fax.Text) > 14 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txt_fax_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_fax.TextChanged

    End Sub

    Private Sub TXT_PIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub TXT_PIN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' This box has no Enter-to-Tab handling, so Enter reaches it as an ordinary key and also
    ''' counts toward its 100-character cap.
    ''' </summary>
    Private Sub TXTDESTINATION_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXTDESTINATION.KeyDown
        nonNumberEntered = True
        If e.KeyCode = Keys.Back Then
            nonNumberEntered = False
        End If
    End Sub

    Private Sub TXTDESTINATION_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTDESTINATION.KeyPress
        If Len(TXTDESTINATION.Text) > 99 Then
            If nonNumberEntered = True Then
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TXTDESTINATION_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXTDESTINATION.TextChanged

    End Sub

    Private Sub txt_company_name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_company_name.KeyPress

    End Sub

    Private Sub txt_company_name_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_company_name.TextChanged

    End Sub

    ''' <summary>
    ''' Keeps txt_tax usable only while tax applies; the Load handler relies on this when it sets
    ''' Checked to True.
    ''' </summary>
    Private Sub chk_tax_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_tax.CheckedChanged
        If chk_tax.Checked Then
            txt_tax.Enabled = True
        Else
            txt_tax.Enabled = False
        End If
    End Sub

    Private Sub msk_from_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk_from.ValueChanged

    End Sub

    ''' <summary>
    ''' Sets nonNumberEntered for every key, Backspace included, so the matching KeyPress below
    ''' always swallows the character.
    ''' </summary>
    Private Sub cmb_profit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmb_profit.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        nonNumberEntered = True
    End Sub

    ''' <summary>
    ''' Blocks every typed character, so the profit type can only be chosen from the list; keys that
    ''' raise no KeyPress, such as arrows, still change the selection.
    ''' </summary>
    Private Sub cmb_profit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_profit.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub cmb_profit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_profit.SelectedIndexChanged

    End Sub
End Class
