Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.OleDb
Public Class frm_option
    ''' <summary>
    ''' Settings record stored in Company_Setting.BIN; implementing ISerializable lets it choose the
    ''' names and values written to the stream.
    ''' </summary>
    <Serializable()> Public Structure Contact_Setting
        Implements System.Runtime.Serialization.ISerializable
        Public S_No As Integer
        Public Page_type As System.Drawing.Printing.PageSettings
        Public Company_Name As String
        Public Sales_message As String
        Public User_Name As String
        Public User_password As String
        Public Show_tax_value As Boolean
        Public Auto_Sr As Boolean
        Public Allow_Dec As Boolean
        Public Date_Format As String
        Public HeaderHeight As Integer
        Public FooterHeight As Integer
        Public Invoice_Notes As String

        'Page_type is stored as its paper, orientation and margins: PageSettings itself can't be
        'serialized under Mono. The other fields are stored under their own names.
        Private Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Each name read here must match a name written by GetObjectData; a name missing from
            ' the stream makes the Get call throw, so a new public field needs a matching read
            ' here.
            S_No = info.GetInt32("S_No")
            Company_Name = info.GetString("Company_Name")
            Sales_message = info.GetString("Sales_message")
            User_Name = info.GetString("User_Name")
            User_password = info.GetString("User_password")
            Show_tax_value = info.GetBoolean("Show_tax_value")
            Auto_Sr = info.GetBoolean("Auto_Sr")
            Allow_Dec = info.GetBoolean("Allow_Dec")
            Date_Format = info.GetString("Date_Format")
            HeaderHeight = info.GetInt32("HeaderHeight")
            FooterHeight = info.GetInt32("FooterHeight")
            Invoice_Notes = info.GetString("Invoice_Notes")
            ' Page_type is rebuilt on a fresh PageSettings from the stored orientation, paper and
            ' margins.
            Page_type = New System.Drawing.Printing.PageSettings
            Page_type.Landscape = info.GetBoolean("Landscape")
            Page_type.PaperSize = New System.Drawing.Printing.PaperSize(info.GetString("PaperName"), info.GetInt32("PaperWidth"), info.GetInt32("PaperHeight"))
            ' A PaperSize built from a name and size has the Custom kind, so RawKind is set
            ' afterwards to restore the stored paper kind.
            Page_type.PaperSize.RawKind = info.GetInt32("PaperKind")
            ' The Margins constructor takes left, right, top, bottom, the same order as the names
            ' written.
            Page_type.Margins = New System.Drawing.Printing.Margins(info.GetInt32("MarginLeft"), info.GetInt32("MarginRight"), info.GetInt32("MarginTop"), info.GetInt32("MarginBottom"))
        End Sub

        Public Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext) Implements System.Runtime.Serialization.ISerializable.GetObjectData
            ' GetFields with no flags returns the public fields, so every public field is written
            ' under its own name; a new public field is written automatically but must also be
            ' read in the constructor.
            For Each field As Reflection.FieldInfo In GetType(Contact_Setting).GetFields()
                ' Page_type is skipped here and written as parts below; it must not be Nothing, or
                ' the Page_type reads that follow throw.
                If field.Name <> "Page_type" Then info.AddValue(field.Name, field.GetValue(Me))
            Next
            info.AddValue("Landscape", Page_type.Landscape)
            info.AddValue("PaperName", Page_type.PaperSize.PaperName)
            info.AddValue("PaperWidth", Page_type.PaperSize.Width)
            info.AddValue("PaperHeight", Page_type.PaperSize.Height)
            info.AddValue("PaperKind", Page_type.PaperSize.RawKind)
            info.AddValue("MarginLeft", Page_type.Margins.Left)
            info.AddValue("MarginRight", Page_type.Margins.Right)
            info.AddValue("MarginTop", Page_type.Margins.Top)
            info.AddValue("MarginBottom", Page_type.Margins.Bottom)
        End Sub
    End Structure
    ''' <summary>
    ''' Loop counter used by cmd_apply's duplicate-ID scan.
    ''' </summary>
    Dim i As Integer
    Private PrintPageSettings As New System.Drawing.Printing.PageSettings
    ''' <summary>
    ''' Index into MyContacts_New during load; in apply it briefly holds the Test.JMD slot, then is
    ''' reset to 0 and used as the settings slot.
    ''' </summary>
    Dim CurrentContact As Integer
    ''' <summary>
    ''' Index of the matched Company_Record; apply writes current_com + 1 as its s_no.
    ''' </summary>
    Dim current_com As Integer
    ''' <summary>
    ''' Stored password value of the matched record, as kept on disk; apply checks against it and
    ''' reuses it when the password is unchanged.
    ''' </summary>
    Dim currrent_pass As String
    ''' <summary>
    ''' True when Company_Setting.BIN was empty at load, so apply appends a new entry instead of
    ''' replacing index 0.
    ''' </summary>
    Dim adding As Boolean
    ''' <summary>
    ''' Captured once in UTC when the form is created; apply stamps Dated with this time, not the
    ''' moment of saving.
    ''' </summary>
    Private Today As Date = Now.ToUniversalTime
    Dim String_Folder As String
    ''' <summary>
    ''' Holds the boxed Contact_Setting values read at load and written back by apply.
    ''' </summary>
    Dim MyContacts_New As New ArrayList

    Private Sub frm_option_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the dialog without saving.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_option_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim BinaryFormater As New BinaryFormatter
        Dim Test As FileStream
        Dim MyContacts As New ArrayList
        'Customer Registration Record 
        Test = File.OpenRead(Application.StartupPath & "\Test.JMD")
        BinaryFormater = New BinaryFormatter
        ' An empty file leaves MyContacts empty, so the loop below is skipped and the boxes keep
        ' their designer values.
        If Test.Length > 0 Then
            MyContacts = DirectCast(BinaryFormater.Deserialize(Test), ArrayList)
        End If
        BinaryFormater = Nothing
        Dim j As Integer = 0
        Test.Close()

        Dim Cust_Info As New Company_Record
        For cont As Integer = 0 To MyContacts.Count - 1
            ' j stays 0 on the first pass and then steps with cont, capped at Count - 1, so it
            ' equals cont; with three records j goes 0, 1, 2.
            If cont <> 0 And j < MyContacts.Count - 1 Then
                j = j + 1
            End If
            Cust_Info = DirectCast(MyContacts.Item(j), Company_Record)
            ' When several records share the ID, each match overwrites the boxes, so the last one
            ' wins.
            If Str_Company_ID = Cust_Info.Company_Id Then
                current_com = j
                lbl_sno.Text = Cust_Info.s_no
                txt_company.Text = Cust_Info.Company_Id
                txt_sales_message.Text = Cust_Info.Company_name
                txt_user.Text = Cust_Info.User_Name
                ' Folder_Name is not shown on the form; it is kept so apply can write it back
                ' unchanged.
                String_Folder = Cust_Info.Folder_Name
                currrent_pass = Cust_Info.Password
            End If
        Next

        ' Each Populate call also selects index 0 in its combo.
        PopulateColourList(ComboBox_ColourBodyline)
        PopulateColourList(ComboBox_ColourFooterLine)
        PopulateColourList(ComboBox_ColourHeaderLine)

        PopulateBrushList(ComboBox_FooterBrush)
        PopulateBrushList(ComboBox_HeaderBrush)
        PopulateBrushList(ComboBox_ColumnHeaderBrush)

        ' All five frames share the same top-left point under the tab strip, so they overlap and
        ' only their visibility decides which one shows.
        frame_company.Location = New Point(0, 29)
        frame_security.Location = New Point(0, 29)
        frame_formatiing.Location = New Point(0, 29)
        farme_Invoice.Location = New Point(0, 29)
        Group_Print.Location = New Point(0, 29)
        Call close_all()
        frame_company.Visible = True
        Test = File.OpenRead(str_path & "\Company_Setting.BIN")
        BinaryFormater = New BinaryFormatter
        adding = True
        ' Deserializing an empty stream throws, so the length check guards it; adding stays True
        ' in that case.
        If Test.Length > 0 Then
            MyContacts_New = DirectCast(BinaryFormater.Deserialize(Test), ArrayList)
            adding = False
        End If
        Test.Close()
        BinaryFormater = Nothing
        CurrentContact = 0
        Dim k As Integer = 0

        ' CurrentContact follows cont the same way j does above, and each entry overwrites the
        ' controls, so the last entry's values are shown; apply writes a single entry at index 0.
        For cont As Integer = 0 To MyContacts_New.Count - 1
            If cont <> 0 And CurrentContact < MyContacts_New.Count - 1 Then
                CurrentContact = CurrentContact + 1
            End If

            Dim New_Contact As Contact_Setting = DirectCast(MyContacts_New.Item(CurrentContact), Contact_Setting)
            txt_invoice_Notes.Text = New_Contact.Invoice_Notes
            ' The control receives the deserialized PageSettings object itself; Button3 and apply
            ' read it back from there.
            PrintTextControl.DefaultPageSettings = New_Contact.Page_type
            chk_decimal.Checked = New_Contact.Allow_Dec
            chk_sno.Checked = New_Contact.Auto_Sr
            msk_date.Text = New_Contact.Date_Format
            chk_tax_val.Checked = New_Contact.Show_tax_value
            ' Value throws if the stored height lies outside the control's Minimum to Maximum
            ' range, and Load does not catch it.
            NumericUpDown_FooterHeightPercent.Value = New_Contact.FooterHeight
            NumericUpDown_HeaderHeightPercentage.Value = New_Contact.HeaderHeight
        Next
    End Sub
    ''' <summary>
    ''' Hides every frame; each caller then shows one, so only one is visible at a time.
    ''' </summary>
    Public Sub close_all()
        frame_security.Visible = False
        frame_company.Visible = False
        frame_formatiing.Visible = False
        farme_Invoice.Visible = False
        Group_Print.Visible = False
    End Sub
    Private Sub tab_company_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab_company.Click
    End Sub
    Private Sub tab_formatting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub tab_security_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab_security.Click
    End Sub
    Private Sub Invoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Invoice.Click
    End Sub
    Private Sub tab_1_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles tab_1.Selected

        ' Tab index 0 shows the company frame, 1 security, 2 invoice and 3 print.
        Select Case tab_1.SelectedIndex
            Case 0
                Call close_all()
                frame_company.Visible = True
                ' The TAB keystroke moves focus forward after the frame is shown.
                SendKeys.Send("{TAB}")
            Case 1
                Call close_all()
                frame_security.Visible = True
                SendKeys.Send("{TAB}")
            Case 2
                Call close_all()
                farme_Invoice.Visible = True
                SendKeys.Send("{TAB}")
            Case 322
                Call close_all()
                frame_formatiing.Visible = True
                SendKeys.Send("{TAB}")
            Case 3
                Call close_all()
                Group_Print.Visible = True
                SendKeys.Send("{TAB}")
        End Select
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub frame_company_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_company.Enter
    End Sub
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        Me.Close()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        With SetupPage
            ' The dialog opens on the same PageSettings object that PrintTextControl uses.
            .PageSettings = PrintTextControl.DefaultPageSettings
        End With
        Try
            ' Only OK assigns the dialog's settings back; an exception from the dialog is shown as
            ' a message.
            If SetupPage.ShowDialog = Windows.Forms.DialogResult.OK Then
                PrintTextControl.DefaultPageSettings = SetupPage.PageSettings
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cmd_apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_apply.Click
        ' Any runtime error after this jumps to err_Handle; a file already rewritten before the
        ' error stays rewritten.
        On Error GoTo err_Handle
        Dim BinaryFormater As New BinaryFormatter
        Dim MyContacts As New ArrayList
        ' Checks run in order: company ID, startup name, then password; the first failure shows a
        ' message and stops before any file is touched.
        If Trim(txt_company.Text) = "" Then
            MsgBox("Company ID Can not leave Blank.", MsgBoxStyle.Exclamation, "Data Doctor Inventory Management")
            Exit Sub
        End If
        If Trim(txt_sales_message.Text) = "" Then
            MsgBox("Please enter Company Startup Name.", MsgBoxStyle.Exclamation, "Data Doctor Inventory Management")
            Exit Sub
        End If
        ' All three password boxes blank means keep the password: each is filled with
        ' currrent_pass so the checks pass and the stored value is reused.
        If Trim(txt_current.Text) = "" And Trim(txt_confirm.Text) = "" And Trim(txt_new.Text) = "" Then
            txt_current.Text = currrent_pass
            txt_confirm.Text = currrent_pass
            txt_new.Text = currrent_pass
        Else
            ' Otherwise the current entry must pass Check_Password against the stored value, the
            ' confirmation must equal the new entry, and the new entry must not be blank.
            If Not Check_Password(currrent_pass, txt_current.Text) Then
                MsgBox("Current Password Not match.", MsgBoxStyle.Information, "Data Doctor Inventory Management")
                Exit Sub
            ElseIf txt_confirm.Text <> txt_new.Text Then
                MsgBox("The Password field do not match.", MsgBoxStyle.Information, "Data Doctor Inventory Management")
                Exit Sub
            ElseIf Trim(txt_new.Text) = "" Then
                MsgBox("Please enter new password.", MsgBoxStyle.Information, "Data Doctor Inventory Management")
                Exit Sub

            End If
        End If

        Dim Test As FileStream

        'Company Setting Record 
        Test = File.OpenRead(Application.StartupPath & "\Test.JMD")
        BinaryFormater = New BinaryFormatter
        ' The list is read again from disk so the rewrite starts from the file's present contents.
        If Test.Length > 0 Then
            MyContacts = DirectCast(BinaryFormater.Deserialize(Test), ArrayList)
        End If
        BinaryFormater = Nothing
        Dim j As Integer = 0
        Test.Close()
        Dim Cust_Info As New Company_Record
        For i = 0 To MyContacts.Count - 1
            If i <> 0 And j < MyContacts.Count - 1 Then
                j = j + 1
            End If
            Cust_Info = DirectCast(MyContacts.Item(j), Company_Record)
            ' Rejects the ID only if a record with a different s_no already uses it; the edited
            ' record's own s_no equals lbl_sno, so keeping the same ID passes.
            If Cust_Info.Company_Id = Trim(txt_company.Text) And Cust_Info.s_no <> lbl_sno.Text Then
                MsgBox("Company ID Already Exist.", MsgBoxStyle.Exclamation, "Data Doctor Inventory Management")
                txt_company.Focus()
                Exit Sub
            End If

        Next
        j = 0
        Cust_Info = New Company_Record
        ' s_no is one-based: current_com 2 gives s_no 3.
        Cust_Info.s_no = current_com + 1
        Cust_Info.User_Name = txt_user.Text
        ' Hashes only when the new text differs from the stored value; in the all-blank case the
        ' text equals currrent_pass, so the stored value is kept and not hashed again.
        Cust_Info.Password = If(txt_new.Text = currrent_pass, currrent_pass, Hash_Password(txt_new.Text))
        Cust_Info.Folder_Name = String_Folder
        Cust_Info.Company_Id = txt_company.Text
        Cust_Info.Company_name = txt_sales_message.Text
        Cust_Info.Dated = Today

        ' Turns the one-based label into a list index: "3" gives 2; a non-numeric label gives Val
        ' 0 and index -1, whose Item call throws into err_Handle.
        CurrentContact = Val(lbl_sno.Text) - 1
        ' Replaces the entry in place, so the list length, and the file's entry count, stays the
        ' same.
        MyContacts.Item(CurrentContact) = Cust_Info

        ' File.Create truncates the file, so the Seek to the end stays at 0 and the whole list is
        ' written from the start.
        Test = File.Create(Application.StartupPath & "\Test.JMD")
        Test.Seek(0, SeekOrigin.End)
        BinaryFormater = New BinaryFormatter
        BinaryFormater.Serialize(Test, MyContacts)
        Test.Close()
        ' Reset to 0 so the replace branch below writes settings slot 0.
        CurrentContact = 0
        ' End of Company Startup Info
        BinaryFormater = Nothing
        Dim New_Contact As New Contact_Setting

        ' Always 1, matching the single settings entry kept in the file.
        New_Contact.S_No = 1
        ' Stores the control's current PageSettings; GetObjectData writes it out as its parts.
        New_Contact.Page_type = PrintTextControl.DefaultPageSettings
        New_Contact.Company_Name = txt_company.Text
        New_Contact.Sales_message = txt_sales_message.Text
        New_Contact.Allow_Dec = chk_decimal.Checked
        New_Contact.Auto_Sr = chk_sno.Checked
        New_Contact.Date_Format = msk_date.Text
        New_Contact.Show_tax_value = chk_tax_val.Checked

        New_Contact.User_Name = txt_user.Text
        ' The settings copy of the password is the same value just stored in the Company_Record.
        New_Contact.User_password = Cust_Info.Password
        New_Contact.FooterHeight = NumericUpDown_FooterHeightPercent.Value
        New_Contact.HeaderHeight = NumericUpDown_HeaderHeightPercentage.Value
        New_Contact.Invoice_Notes = txt_invoice_Notes.Text
        If adding = True Then
            ' ArrayList.Add returns the new entry's index.
            CurrentContact = MyContacts_New.Add(New_Contact)
        Else
            MyContacts_New.Item(CurrentContact) = (New_Contact)
        End If

        ' Rewritten whole from the start, the same way as Test.JMD above.
        Test = File.Create(str_path & "\" & "Company_Setting.BIN")
        Test.Seek(0, SeekOrigin.End)
        BinaryFormater = New BinaryFormatter
        BinaryFormater.Serialize(Test, MyContacts_New)
        Test.Close()

        BinaryFormater = Nothing
        ' The password boxes are cleared before the dialog closes.
        txt_new.Text = ""
        txt_confirm.Text = ""
        txt_current.Text = ""
        MsgBox("Setting Updated Succesfully.", MsgBoxStyle.Information, "Data Doctor Inventory Management")
        Me.Close()
        ' Leaves before the label so the success path does not run the error message.
        Exit Sub
err_Handle:
        ' Err.Description serves as both message text and title.
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Description)
    End Sub

    ''' <summary>
    ''' Items are Color values; no DrawItem handler is shown for these combos, so they show each
    ''' item's text.
    ''' </summary>
    Private Sub PopulateColourList(ByVal combo As ComboBox)
        combo.Items.Clear()

        combo.Items.Add(Color.AliceBlue)
        combo.Items.Add(Color.Aqua)
        combo.Items.Add(Color.Azure)
        combo.Items.Add(Color.Beige)
        combo.Items.Add(Color.Black)
        combo.Items.Add(Color.Blue)
        combo.Items.Add(Color.Green)
        combo.Items.Add(Color.Red)

        ' Set Default Value To Be the first item in the combobox
        combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Each brush combo gets the same sixteen brushes in the same order; the DrawItem handlers
    ''' below depend on that shared order.
    ''' </summary>
    Private Sub PopulateBrushList(ByVal Combo As ComboBox)
        Combo.Items.Clear()

        Combo.Items.Add(Brushes.White)
        Combo.Items.Add(Brushes.Beige)
        Combo.Items.Add(Brushes.Bisque)
        Combo.Items.Add(Brushes.BlanchedAlmond)
        Combo.Items.Add(Brushes.Blue)
        Combo.Items.Add(Brushes.BlueViolet)
        Combo.Items.Add(Brushes.Brown)
        Combo.Items.Add(Brushes.BurlyWood)
        Combo.Items.Add(Brushes.CadetBlue)
        Combo.Items.Add(Brushes.Chartreuse)
        Combo.Items.Add(Brushes.Chocolate)
        Combo.Items.Add(Brushes.Coral)
        Combo.Items.Add(Brushes.CornflowerBlue)
        Combo.Items.Add(Brushes.Cornsilk)
        Combo.Items.Add(Brushes.Crimson)
        Combo.Items.Add(Brushes.Cyan)

        ' Set Default Value To Be White as it is the first item in the comboaox
        Combo.SelectedIndex = 0
    End Sub

    Private Sub ComboBox_ColourBodyline_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_ColourBodyline.SelectedIndexChanged

    End Sub

    Private Sub ComboBox_HeaderBrush_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_HeaderBrush.DrawItem
        ' Fills the item's bounds with the brush at e.Index and outlines it in black.
        e.Graphics.FillRectangle(CType(ComboBox_HeaderBrush.Items(e.Index), Brush), e.Bounds)

        e.Graphics.DrawRectangle(Pens.Black, e.Bounds)
    End Sub

    Private Sub ComboBox_HeaderBrush_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_HeaderBrush.SelectedIndexChanged

    End Sub

    Private Sub ComboBox_FooterBrush_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_FooterBrush.DrawItem
        ' Reads the brush from ComboBox_HeaderBrush at the same index; PopulateBrushList gives
        ' both combos the same order, so the index yields the same brush.
        e.Graphics.FillRectangle(CType(ComboBox_HeaderBrush.Items(e.Index), Brush), e.Bounds)

        e.Graphics.DrawRectangle(Pens.Black, e.Bounds)
    End Sub

    Private Sub ComboBox_FooterBrush_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_FooterBrush.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' No Handles clause, so this runs only when attached with AddHandler, which nothing here does.
    ''' </summary>
    Private Sub ComboBox_OddRowBrush_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        e.Graphics.FillRectangle(CType(ComboBox_HeaderBrush.Items(e.Index), Brush), e.Bounds)

        e.Graphics.DrawRectangle(Pens.Black, e.Bounds)
    End Sub

    Private Sub ComboBox_OddRowBrush_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Like the odd-row handler, this has no Handles clause and is not attached here.
    ''' </summary>
    Private Sub ComboBox_EvenBrush_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        e.Graphics.FillRectangle(CType(ComboBox_HeaderBrush.Items(e.Index), Brush), e.Bounds)

        e.Graphics.DrawRectangle(Pens.Black, e.Bounds)
    End Sub

    Private Sub ComboBox_EvenBrush_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox_ColumnHeaderBrush_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_ColumnHeaderBrush.DrawItem
        ' Uses the header combo's list, whose order matches this combo's through
        ' PopulateBrushList.
        e.Graphics.FillRectangle(CType(ComboBox_HeaderBrush.Items(e.Index), Brush), e.Bounds)

        e.Graphics.DrawRectangle(Pens.Black, e.Bounds)
    End Sub

    Private Sub ComboBox_ColumnHeaderBrush_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_ColumnHeaderBrush.SelectedIndexChanged

    End Sub
End Class
