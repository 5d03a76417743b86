<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_company_config
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_company_config))
        Me.frame1 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmb_profit = New System.Windows.Forms.ComboBox
        Me.msk_to = New System.Windows.Forms.DateTimePicker
        Me.msk_from = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.txt_fax = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txt_tax = New System.Windows.Forms.TextBox
        Me.chk_tax = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TXT_URL = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TXT_DISTRICT = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TXT_ADDRESS = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TXT_EMAIL = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TXT_WARD = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TXT_LASTYEARNAME = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TXT_SHORTNAME = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TXT_TAN = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TXT_PAN = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TXT_MAT = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Gross_Profit = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TXTDESTINATION = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_company_name = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_companyconfig = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'frame1
        '
        Me.frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frame1.Controls.Add(Me.Label19)
        Me.frame1.Controls.Add(Me.cmb_profit)
        Me.frame1.Controls.Add(Me.msk_to)
        Me.frame1.Controls.Add(Me.msk_from)
        Me.frame1.Controls.Add(Me.Label14)
        Me.frame1.Controls.Add(Me.txt_fax)
        Me.frame1.Controls.Add(Me.Label18)
        Me.frame1.Controls.Add(Me.Label17)
        Me.frame1.Controls.Add(Me.txt_tax)
        Me.frame1.Controls.Add(Me.chk_tax)
        Me.frame1.Controls.Add(Me.Label16)
        Me.frame1.Controls.Add(Me.TXT_URL)
        Me.frame1.Controls.Add(Me.Label15)
        Me.frame1.Controls.Add(Me.TXT_DISTRICT)
        Me.frame1.Controls.Add(Me.Label13)
        Me.frame1.Controls.Add(Me.TXT_ADDRESS)
        Me.frame1.Controls.Add(Me.Label12)
        Me.frame1.Controls.Add(Me.TXT_EMAIL)
        Me.frame1.Controls.Add(Me.Label11)
        Me.frame1.Controls.Add(Me.TXT_WARD)
        Me.frame1.Controls.Add(Me.Label10)
        Me.frame1.Controls.Add(Me.TXT_LASTYEARNAME)
        Me.frame1.Controls.Add(Me.Label9)
        Me.frame1.Controls.Add(Me.TXT_SHORTNAME)
        Me.frame1.Controls.Add(Me.Label8)
        Me.frame1.Controls.Add(Me.TXT_TAN)
        Me.frame1.Controls.Add(Me.Label7)
        Me.frame1.Controls.Add(Me.TXT_PAN)
        Me.frame1.Controls.Add(Me.Label6)
        Me.frame1.Controls.Add(Me.TXT_MAT)
        Me.frame1.Controls.Add(Me.Label5)
        Me.frame1.Controls.Add(Me.Gross_Profit)
        Me.frame1.Controls.Add(Me.Label4)
        Me.frame1.Controls.Add(Me.TXTDESTINATION)
        Me.frame1.Controls.Add(Me.Label3)
        Me.frame1.Controls.Add(Me.Label2)
        Me.frame1.Controls.Add(Me.txt_company_name)
        Me.frame1.Controls.Add(Me.Label1)
        Me.frame1.Controls.Add(Me.lbl_companyconfig)
        Me.frame1.Location = New System.Drawing.Point(1, 5)
        Me.frame1.Name = "frame1"
        Me.frame1.Size = New System.Drawing.Size(738, 484)
        Me.frame1.TabIndex = 0
        Me.frame1.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(68, 259)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "(If Modified)"
        '
        'cmb_profit
        '
        Me.cmb_profit.CausesValidation = False
        Me.cmb_profit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_profit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_profit.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb_profit.IntegralHeight = False
        Me.cmb_profit.Items.AddRange(New Object() {"Billion", "Million", "Thousands"})
        Me.cmb_profit.Location = New System.Drawing.Point(229, 141)
        Me.cmb_profit.Name = "cmb_profit"
        Me.cmb_profit.Size = New System.Drawing.Size(88, 21)
        Me.cmb_profit.TabIndex = 5
        '
        'msk_to
        '
        Me.msk_to.CalendarFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msk_to.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msk_to.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.msk_to.Location = New System.Drawing.Point(274, 114)
        Me.msk_to.Name = "msk_to"
        Me.msk_to.Size = New System.Drawing.Size(101, 22)
        Me.msk_to.TabIndex = 3
        '
        'msk_from
        '
        Me.msk_from.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msk_from.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.msk_from.Location = New System.Drawing.Point(139, 115)
        Me.msk_from.Name = "msk_from"
        Me.msk_from.Size = New System.Drawing.Size(101, 22)
        Me.msk_from.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(574, 236)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(0, 15)
        Me.Label14.TabIndex = 39
        '
        'txt_fax
        '
        Me.txt_fax.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_fax.Location = New System.Drawing.Point(139, 415)
        Me.txt_fax.MaxLength = 20
        Me.txt_fax.Name = "txt_fax"
        Me.txt_fax.Size = New System.Drawing.Size(136, 22)
        Me.txt_fax.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(103, 418)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 15)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "Fax :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(526, 146)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 15)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "%"
        '
        'txt_tax
        '
        Me.txt_tax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_tax.Location = New System.Drawing.Point(479, 142)
        Me.txt_tax.MaxLength = 5
        Me.txt_tax.Name = "txt_tax"
        Me.txt_tax.Size = New System.Drawing.Size(47, 22)
        Me.txt_tax.TabIndex = 6
        '
        'chk_tax
        '
        Me.chk_tax.AutoSize = True
        Me.chk_tax.Location = New System.Drawing.Point(344, 145)
        Me.chk_tax.Name = "chk_tax"
        Me.chk_tax.Size = New System.Drawing.Size(136, 17)
        Me.chk_tax.TabIndex = 5
        Me.chk_tax.Text = "Apply Tax To Customer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.chk_tax.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(98, 393)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 15)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "URL :"
        '
        'TXT_URL
        '
        Me.TXT_URL.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_URL.Location = New System.Drawing.Point(139, 390)
        Me.TXT_URL.MaxLength = 255
        Me.TXT_URL.Name = "TXT_URL"
        Me.TXT_URL.Size = New System.Drawing.Size(187, 22)
        Me.TXT_URL.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(66, 300)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 15)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Mobile No :"
        '
        'TXT_DISTRICT
        '
        Me.TXT_DISTRICT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DISTRICT.Location = New System.Drawing.Point(139, 297)
        Me.TXT_DISTRICT.MaxLength = 15
        Me.TXT_DISTRICT.Name = "TXT_DISTRICT"
        Me.TXT_DISTRICT.Size = New System.Drawing.Size(128, 22)
        Me.TXT_DISTRICT.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(79, 350)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 15)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Address :"
        '
        'TXT_ADDRESS
        '
        Me.TXT_ADDRESS.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ADDRESS.Location = New System.Drawing.Point(139, 347)
        Me.TXT_ADDRESS.MaxLength = 512
        Me.TXT_ADDRESS.Multiline = True
        Me.TXT_ADDRESS.Name = "TXT_ADDRESS"
        Me.TXT_ADDRESS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT_ADDRESS.Size = New System.Drawing.Size(389, 40)
        Me.TXT_ADDRESS.TabIndex = 14
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(40, 326)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 15)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "E-mail Address :"
        '
        'TXT_EMAIL
        '
        Me.TXT_EMAIL.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EMAIL.Location = New System.Drawing.Point(139, 322)
        Me.TXT_EMAIL.MaxLength = 512
        Me.TXT_EMAIL.Name = "TXT_EMAIL"
        Me.TXT_EMAIL.Size = New System.Drawing.Size(211, 22)
        Me.TXT_EMAIL.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(45, 276)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 15)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Telephone No :"
        '
        'TXT_WARD
        '
        Me.TXT_WARD.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_WARD.Location = New System.Drawing.Point(139, 272)
        Me.TXT_WARD.MaxLength = 15
        Me.TXT_WARD.Name = "TXT_WARD"
        Me.TXT_WARD.Size = New System.Drawing.Size(128, 22)
        Me.TXT_WARD.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 243)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 15)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Pre. Company Name :"
        '
        'TXT_LASTYEARNAME
        '
        Me.TXT_LASTYEARNAME.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LASTYEARNAME.Location = New System.Drawing.Point(139, 240)
        Me.TXT_LASTYEARNAME.MaxLength = 512
        Me.TXT_LASTYEARNAME.Name = "TXT_LASTYEARNAME"
        Me.TXT_LASTYEARNAME.Size = New System.Drawing.Size(444, 22)
        Me.TXT_LASTYEARNAME.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(40, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 15)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Contact Person :"
        '
        'TXT_SHORTNAME
        '
        Me.TXT_SHORTNAME.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SHORTNAME.Location = New System.Drawing.Point(139, 89)
        Me.TXT_SHORTNAME.MaxLength = 512
        Me.TXT_SHORTNAME.Name = "TXT_SHORTNAME"
        Me.TXT_SHORTNAME.Size = New System.Drawing.Size(236, 22)
        Me.TXT_SHORTNAME.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(81, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 15)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "TAN No :"
        '
        'TXT_TAN
        '
        Me.TXT_TAN.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TAN.Location = New System.Drawing.Point(139, 215)
        Me.TXT_TAN.MaxLength = 20
        Me.TXT_TAN.Name = "TXT_TAN"
        Me.TXT_TAN.Size = New System.Drawing.Size(127, 22)
        Me.TXT_TAN.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(80, 193)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 15)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "PAN No :"
        '
        'TXT_PAN
        '
        Me.TXT_PAN.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PAN.Location = New System.Drawing.Point(139, 190)
        Me.TXT_PAN.MaxLength = 20
        Me.TXT_PAN.Name = "TXT_PAN"
        Me.TXT_PAN.Size = New System.Drawing.Size(127, 22)
        Me.TXT_PAN.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(52, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 15)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Product Type :"
        '
        'TXT_MAT
        '
        Me.TXT_MAT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MAT.Location = New System.Drawing.Point(139, 165)
        Me.TXT_MAT.MaxLength = 255
        Me.TXT_MAT.Name = "TXT_MAT"
        Me.TXT_MAT.Size = New System.Drawing.Size(283, 22)
        Me.TXT_MAT.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(60, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Gross Profit :"
        '
        'Gross_Profit
        '
        Me.Gross_Profit.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gross_Profit.Location = New System.Drawing.Point(139, 140)
        Me.Gross_Profit.MaxLength = 12
        Me.Gross_Profit.Name = "Gross_Profit"
        Me.Gross_Profit.Size = New System.Drawing.Size(87, 22)
        Me.Gross_Profit.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(61, 442)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Description :"
        '
        'TXTDESTINATION
        '
        Me.TXTDESTINATION.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTDESTINATION.Location = New System.Drawing.Point(139, 440)
        Me.TXTDESTINATION.MaxLength = 1024
        Me.TXTDESTINATION.Multiline = True
        Me.TXTDESTINATION.Name = "TXTDESTINATION"
        Me.TXTDESTINATION.Size = New System.Drawing.Size(513, 36)
        Me.TXTDESTINATION.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(251, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "To "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(45, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Financial Year :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txt_company_name
        '
        Me.txt_company_name.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txt_company_name.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_company_name.Location = New System.Drawing.Point(139, 63)
        Me.txt_company_name.MaxLength = 512
        Me.txt_company_name.Name = "txt_company_name"
        Me.txt_company_name.Size = New System.Drawing.Size(485, 22)
        Me.txt_company_name.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Company Name :"
        '
        'lbl_companyconfig
        '
        Me.lbl_companyconfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_companyconfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_companyconfig.Location = New System.Drawing.Point(-6, 0)
        Me.lbl_companyconfig.Name = "lbl_companyconfig"
        Me.lbl_companyconfig.Size = New System.Drawing.Size(740, 42)
        Me.lbl_companyconfig.TabIndex = 0
        Me.lbl_companyconfig.Text = "Company Configuration"
        Me.lbl_companyconfig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(571, 502)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 26)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "&Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(650, 502)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(79, 26)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "&Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frm_company_config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(737, 534)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.frame1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_company_config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Company Configuration"
        Me.frame1.ResumeLayout(False)
        Me.frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_company_name As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_companyconfig As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXTDESTINATION As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Gross_Profit As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TXT_MAT As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TXT_PAN As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TXT_TAN As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TXT_SHORTNAME As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TXT_LASTYEARNAME As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TXT_WARD As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TXT_EMAIL As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TXT_ADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TXT_DISTRICT As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TXT_URL As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_tax As System.Windows.Forms.TextBox
    Friend WithEvents chk_tax As System.Windows.Forms.CheckBox
    Friend WithEvents txt_fax As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents msk_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents msk_to As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_profit As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
