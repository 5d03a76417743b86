<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_option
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_option))
        Me.tab_1 = New System.Windows.Forms.TabControl
        Me.tab_company = New System.Windows.Forms.TabPage
        Me.tab_security = New System.Windows.Forms.TabPage
        Me.Invoice = New System.Windows.Forms.TabPage
        Me.tab_print = New System.Windows.Forms.TabPage
        Me.frame_formatiing = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.msk_date = New System.Windows.Forms.ComboBox
        Me.chk_sno = New System.Windows.Forms.CheckBox
        Me.chk_decimal = New System.Windows.Forms.CheckBox
        Me.farme_Invoice = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_invoice_Notes = New System.Windows.Forms.TextBox
        Me.chk_discount = New System.Windows.Forms.CheckBox
        Me.chk_tax_val = New System.Windows.Forms.CheckBox
        Me.frame_security = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txt_user = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_confirm = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_new = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_current = New System.Windows.Forms.TextBox
        Me.frame_company = New System.Windows.Forms.GroupBox
        Me.lbl_sno = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_sales_message = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_company = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmd_cancel = New System.Windows.Forms.Button
        Me.cmd_apply = New System.Windows.Forms.Button
        Me.Group_Print = New System.Windows.Forms.GroupBox
        Me.ComboBox_ColumnHeaderBrush = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBox_FooterBrush = New System.Windows.Forms.ComboBox
        Me.ComboBox_HeaderBrush = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBox_ColourBodyline = New System.Windows.Forms.ComboBox
        Me.ComboBox_ColourFooterLine = New System.Windows.Forms.ComboBox
        Me.ComboBox_ColourHeaderLine = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.NumericUpDown_InterSectionSpacingPercent = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.NumericUpDown_FooterHeightPercent = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.NumericUpDown_HeaderHeightPercentage = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.PrintWin = New System.Windows.Forms.PrintDialog
        Me.PrintTextControl = New System.Drawing.Printing.PrintDocument
        Me.FontPick = New System.Windows.Forms.FontDialog
        Me.GetGraphic = New System.Windows.Forms.OpenFileDialog
        Me.PrintGraphicControl = New System.Drawing.Printing.PrintDocument
        Me.SetupPage = New System.Windows.Forms.PageSetupDialog
        Me.PreviewPrint = New System.Windows.Forms.PrintPreviewDialog
        Me.tab_1.SuspendLayout()
        Me.frame_formatiing.SuspendLayout()
        Me.farme_Invoice.SuspendLayout()
        Me.frame_security.SuspendLayout()
        Me.frame_company.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Group_Print.SuspendLayout()
        CType(Me.NumericUpDown_InterSectionSpacingPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_FooterHeightPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_HeaderHeightPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tab_1
        '
        Me.tab_1.Controls.Add(Me.tab_company)
        Me.tab_1.Controls.Add(Me.tab_security)
        Me.tab_1.Controls.Add(Me.Invoice)
        Me.tab_1.Controls.Add(Me.tab_print)
        Me.tab_1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_1.Location = New System.Drawing.Point(0, 2)
        Me.tab_1.Name = "tab_1"
        Me.tab_1.SelectedIndex = 0
        Me.tab_1.Size = New System.Drawing.Size(537, 395)
        Me.tab_1.TabIndex = 0
        '
        'tab_company
        '
        Me.tab_company.Location = New System.Drawing.Point(4, 26)
        Me.tab_company.Name = "tab_company"
        Me.tab_company.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_company.Size = New System.Drawing.Size(529, 365)
        Me.tab_company.TabIndex = 0
        Me.tab_company.Text = "Company Startup"
        Me.tab_company.UseVisualStyleBackColor = True
        '
        'tab_security
        '
        Me.tab_security.Location = New System.Drawing.Point(4, 26)
        Me.tab_security.Name = "tab_security"
        Me.tab_security.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_security.Size = New System.Drawing.Size(529, 365)
        Me.tab_security.TabIndex = 1
        Me.tab_security.Text = "Security"
        Me.tab_security.UseVisualStyleBackColor = True
        '
        'Invoice
        '
        Me.Invoice.Location = New System.Drawing.Point(4, 26)
        Me.Invoice.Name = "Invoice"
        Me.Invoice.Size = New System.Drawing.Size(529, 365)
        Me.Invoice.TabIndex = 2
        Me.Invoice.Text = "Invoice"
        Me.Invoice.UseVisualStyleBackColor = True
        '
        'tab_print
        '
        Me.tab_print.Location = New System.Drawing.Point(4, 26)
        Me.tab_print.Name = "tab_print"
        Me.tab_print.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_print.Size = New System.Drawing.Size(529, 365)
        Me.tab_print.TabIndex = 4
        Me.tab_print.Text = "Print Setting"
        Me.tab_print.UseVisualStyleBackColor = True
        '
        'frame_formatiing
        '
        Me.frame_formatiing.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.frame_formatiing.Controls.Add(Me.Label7)
        Me.frame_formatiing.Controls.Add(Me.msk_date)
        Me.frame_formatiing.Controls.Add(Me.chk_sno)
        Me.frame_formatiing.Controls.Add(Me.chk_decimal)
        Me.frame_formatiing.Location = New System.Drawing.Point(452, 37)
        Me.frame_formatiing.Name = "frame_formatiing"
        Me.frame_formatiing.Size = New System.Drawing.Size(537, 365)
        Me.frame_formatiing.TabIndex = 3
        Me.frame_formatiing.TabStop = False
        Me.frame_formatiing.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(66, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Date Format :"
        '
        'msk_date
        '
        Me.msk_date.FormattingEnabled = True
        Me.msk_date.Items.AddRange(New Object() {"MM/DD/YYYY", "DD/MM/YYYY"})
        Me.msk_date.Location = New System.Drawing.Point(166, 120)
        Me.msk_date.Name = "msk_date"
        Me.msk_date.Size = New System.Drawing.Size(100, 21)
        Me.msk_date.TabIndex = 2
        Me.msk_date.Text = "MM/DD/YYYY"
        '
        'chk_sno
        '
        Me.chk_sno.AutoSize = True
        Me.chk_sno.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_sno.Location = New System.Drawing.Point(65, 83)
        Me.chk_sno.Name = "chk_sno"
        Me.chk_sno.Size = New System.Drawing.Size(238, 20)
        Me.chk_sno.TabIndex = 1
        Me.chk_sno.Text = "Allow Auto Generated Serial No."
        Me.chk_sno.UseVisualStyleBackColor = True
        '
        'chk_decimal
        '
        Me.chk_decimal.AutoSize = True
        Me.chk_decimal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_decimal.Location = New System.Drawing.Point(65, 60)
        Me.chk_decimal.Name = "chk_decimal"
        Me.chk_decimal.Size = New System.Drawing.Size(269, 20)
        Me.chk_decimal.TabIndex = 0
        Me.chk_decimal.Text = "Allow Decimal No in Amount or Price."
        Me.chk_decimal.UseVisualStyleBackColor = True
        '
        'farme_Invoice
        '
        Me.farme_Invoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.farme_Invoice.Controls.Add(Me.Label3)
        Me.farme_Invoice.Controls.Add(Me.txt_invoice_Notes)
        Me.farme_Invoice.Controls.Add(Me.chk_discount)
        Me.farme_Invoice.Controls.Add(Me.chk_tax_val)
        Me.farme_Invoice.Location = New System.Drawing.Point(42, 36)
        Me.farme_Invoice.Name = "farme_Invoice"
        Me.farme_Invoice.Size = New System.Drawing.Size(537, 365)
        Me.farme_Invoice.TabIndex = 4
        Me.farme_Invoice.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 47)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Invoice Notes :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_invoice_Notes
        '
        Me.txt_invoice_Notes.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_invoice_Notes.Location = New System.Drawing.Point(125, 158)
        Me.txt_invoice_Notes.MaxLength = 120
        Me.txt_invoice_Notes.Multiline = True
        Me.txt_invoice_Notes.Name = "txt_invoice_Notes"
        Me.txt_invoice_Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_invoice_Notes.Size = New System.Drawing.Size(322, 49)
        Me.txt_invoice_Notes.TabIndex = 8
        '
        'chk_discount
        '
        Me.chk_discount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_discount.Location = New System.Drawing.Point(125, 110)
        Me.chk_discount.Name = "chk_discount"
        Me.chk_discount.Size = New System.Drawing.Size(202, 18)
        Me.chk_discount.TabIndex = 1
        Me.chk_discount.Text = "Show Discount Value"
        Me.chk_discount.UseVisualStyleBackColor = True
        Me.chk_discount.Visible = False
        '
        'chk_tax_val
        '
        Me.chk_tax_val.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_tax_val.Location = New System.Drawing.Point(125, 134)
        Me.chk_tax_val.Name = "chk_tax_val"
        Me.chk_tax_val.Size = New System.Drawing.Size(202, 18)
        Me.chk_tax_val.TabIndex = 0
        Me.chk_tax_val.Text = "Show Tax Value"
        Me.chk_tax_val.UseVisualStyleBackColor = True
        '
        'frame_security
        '
        Me.frame_security.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frame_security.Controls.Add(Me.Label16)
        Me.frame_security.Controls.Add(Me.txt_user)
        Me.frame_security.Controls.Add(Me.Label6)
        Me.frame_security.Controls.Add(Me.txt_confirm)
        Me.frame_security.Controls.Add(Me.Label5)
        Me.frame_security.Controls.Add(Me.txt_new)
        Me.frame_security.Controls.Add(Me.Label4)
        Me.frame_security.Controls.Add(Me.txt_current)
        Me.frame_security.Location = New System.Drawing.Point(333, 28)
        Me.frame_security.Name = "frame_security"
        Me.frame_security.Size = New System.Drawing.Size(537, 365)
        Me.frame_security.TabIndex = 5
        Me.frame_security.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(123, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 16)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "User Name :"
        '
        'txt_user
        '
        Me.txt_user.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_user.Location = New System.Drawing.Point(215, 111)
        Me.txt_user.MaxLength = 20
        Me.txt_user.Name = "txt_user"
        Me.txt_user.Size = New System.Drawing.Size(199, 22)
        Me.txt_user.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(77, 195)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Confirm Password :"
        '
        'txt_confirm
        '
        Me.txt_confirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_confirm.Location = New System.Drawing.Point(215, 192)
        Me.txt_confirm.MaxLength = 12
        Me.txt_confirm.Name = "txt_confirm"
        Me.txt_confirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_confirm.Size = New System.Drawing.Size(199, 22)
        Me.txt_confirm.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(98, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "New Password :"
        '
        'txt_new
        '
        Me.txt_new.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_new.Location = New System.Drawing.Point(215, 165)
        Me.txt_new.MaxLength = 12
        Me.txt_new.Name = "txt_new"
        Me.txt_new.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_new.Size = New System.Drawing.Size(199, 22)
        Me.txt_new.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(77, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Current Password :"
        '
        'txt_current
        '
        Me.txt_current.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_current.Location = New System.Drawing.Point(215, 138)
        Me.txt_current.MaxLength = 15
        Me.txt_current.Name = "txt_current"
        Me.txt_current.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_current.Size = New System.Drawing.Size(199, 22)
        Me.txt_current.TabIndex = 0
        '
        'frame_company
        '
        Me.frame_company.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.frame_company.Controls.Add(Me.lbl_sno)
        Me.frame_company.Controls.Add(Me.Label2)
        Me.frame_company.Controls.Add(Me.txt_sales_message)
        Me.frame_company.Controls.Add(Me.Label1)
        Me.frame_company.Controls.Add(Me.txt_company)
        Me.frame_company.Location = New System.Drawing.Point(380, 24)
        Me.frame_company.Name = "frame_company"
        Me.frame_company.Size = New System.Drawing.Size(537, 365)
        Me.frame_company.TabIndex = 6
        Me.frame_company.TabStop = False
        '
        'lbl_sno
        '
        Me.lbl_sno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_sno.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sno.Location = New System.Drawing.Point(27, 16)
        Me.lbl_sno.Name = "lbl_sno"
        Me.lbl_sno.Size = New System.Drawing.Size(83, 19)
        Me.lbl_sno.TabIndex = 8
        Me.lbl_sno.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Company Name :"
        '
        'txt_sales_message
        '
        Me.txt_sales_message.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_sales_message.Location = New System.Drawing.Point(146, 85)
        Me.txt_sales_message.MaxLength = 60
        Me.txt_sales_message.Name = "txt_sales_message"
        Me.txt_sales_message.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_sales_message.Size = New System.Drawing.Size(302, 22)
        Me.txt_sales_message.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(44, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 14)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Company ID  :"
        '
        'txt_company
        '
        Me.txt_company.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_company.Location = New System.Drawing.Point(146, 60)
        Me.txt_company.MaxLength = 8
        Me.txt_company.Name = "txt_company"
        Me.txt_company.Size = New System.Drawing.Size(66, 22)
        Me.txt_company.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmd_cancel)
        Me.GroupBox1.Controls.Add(Me.cmd_apply)
        Me.GroupBox1.Location = New System.Drawing.Point(-7, 392)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 42)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'cmd_cancel
        '
        Me.cmd_cancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_cancel.Location = New System.Drawing.Point(459, 11)
        Me.cmd_cancel.Name = "cmd_cancel"
        Me.cmd_cancel.Size = New System.Drawing.Size(75, 26)
        Me.cmd_cancel.TabIndex = 1
        Me.cmd_cancel.Text = "&Cancel"
        Me.cmd_cancel.UseVisualStyleBackColor = True
        '
        'cmd_apply
        '
        Me.cmd_apply.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_apply.Location = New System.Drawing.Point(370, 11)
        Me.cmd_apply.Name = "cmd_apply"
        Me.cmd_apply.Size = New System.Drawing.Size(87, 25)
        Me.cmd_apply.TabIndex = 0
        Me.cmd_apply.Text = "&Apply"
        Me.cmd_apply.UseVisualStyleBackColor = True
        '
        'Group_Print
        '
        Me.Group_Print.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.Group_Print.Controls.Add(Me.ComboBox_ColumnHeaderBrush)
        Me.Group_Print.Controls.Add(Me.Label15)
        Me.Group_Print.Controls.Add(Me.ComboBox_FooterBrush)
        Me.Group_Print.Controls.Add(Me.ComboBox_HeaderBrush)
        Me.Group_Print.Controls.Add(Me.Label18)
        Me.Group_Print.Controls.Add(Me.Label19)
        Me.Group_Print.Controls.Add(Me.ComboBox_ColourBodyline)
        Me.Group_Print.Controls.Add(Me.ComboBox_ColourFooterLine)
        Me.Group_Print.Controls.Add(Me.ComboBox_ColourHeaderLine)
        Me.Group_Print.Controls.Add(Me.Label12)
        Me.Group_Print.Controls.Add(Me.Label13)
        Me.Group_Print.Controls.Add(Me.Label14)
        Me.Group_Print.Controls.Add(Me.NumericUpDown_InterSectionSpacingPercent)
        Me.Group_Print.Controls.Add(Me.Label9)
        Me.Group_Print.Controls.Add(Me.NumericUpDown_FooterHeightPercent)
        Me.Group_Print.Controls.Add(Me.Label10)
        Me.Group_Print.Controls.Add(Me.NumericUpDown_HeaderHeightPercentage)
        Me.Group_Print.Controls.Add(Me.Label11)
        Me.Group_Print.Controls.Add(Me.Label8)
        Me.Group_Print.Controls.Add(Me.Button3)
        Me.Group_Print.Location = New System.Drawing.Point(298, 30)
        Me.Group_Print.Name = "Group_Print"
        Me.Group_Print.Size = New System.Drawing.Size(537, 365)
        Me.Group_Print.TabIndex = 8
        Me.Group_Print.TabStop = False
        '
        'ComboBox_ColumnHeaderBrush
        '
        Me.ComboBox_ColumnHeaderBrush.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_ColumnHeaderBrush.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ColumnHeaderBrush.Location = New System.Drawing.Point(453, 229)
        Me.ComboBox_ColumnHeaderBrush.Name = "ComboBox_ColumnHeaderBrush"
        Me.ComboBox_ColumnHeaderBrush.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox_ColumnHeaderBrush.TabIndex = 28
        Me.ComboBox_ColumnHeaderBrush.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(278, 230)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(175, 14)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "Columns BackGround Color"
        Me.Label15.Visible = False
        '
        'ComboBox_FooterBrush
        '
        Me.ComboBox_FooterBrush.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_FooterBrush.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FooterBrush.Location = New System.Drawing.Point(453, 205)
        Me.ComboBox_FooterBrush.Name = "ComboBox_FooterBrush"
        Me.ComboBox_FooterBrush.Size = New System.Drawing.Size(39, 21)
        Me.ComboBox_FooterBrush.TabIndex = 22
        Me.ComboBox_FooterBrush.Visible = False
        '
        'ComboBox_HeaderBrush
        '
        Me.ComboBox_HeaderBrush.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_HeaderBrush.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_HeaderBrush.Location = New System.Drawing.Point(453, 181)
        Me.ComboBox_HeaderBrush.Name = "ComboBox_HeaderBrush"
        Me.ComboBox_HeaderBrush.Size = New System.Drawing.Size(38, 21)
        Me.ComboBox_HeaderBrush.TabIndex = 21
        Me.ComboBox_HeaderBrush.Visible = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(290, 206)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 16)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Footer BackGround Color"
        Me.Label18.Visible = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(282, 184)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(172, 16)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Header BackGround Color"
        Me.Label19.Visible = False
        '
        'ComboBox_ColourBodyline
        '
        Me.ComboBox_ColourBodyline.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ColourBodyline.Location = New System.Drawing.Point(139, 210)
        Me.ComboBox_ColourBodyline.Name = "ComboBox_ColourBodyline"
        Me.ComboBox_ColourBodyline.Size = New System.Drawing.Size(111, 21)
        Me.ComboBox_ColourBodyline.TabIndex = 17
        Me.ComboBox_ColourBodyline.Visible = False
        '
        'ComboBox_ColourFooterLine
        '
        Me.ComboBox_ColourFooterLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ColourFooterLine.Location = New System.Drawing.Point(139, 186)
        Me.ComboBox_ColourFooterLine.Name = "ComboBox_ColourFooterLine"
        Me.ComboBox_ColourFooterLine.Size = New System.Drawing.Size(111, 21)
        Me.ComboBox_ColourFooterLine.TabIndex = 16
        Me.ComboBox_ColourFooterLine.Visible = False
        '
        'ComboBox_ColourHeaderLine
        '
        Me.ComboBox_ColourHeaderLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ColourHeaderLine.Location = New System.Drawing.Point(138, 163)
        Me.ComboBox_ColourHeaderLine.Name = "ComboBox_ColourHeaderLine"
        Me.ComboBox_ColourHeaderLine.Size = New System.Drawing.Size(109, 21)
        Me.ComboBox_ColourHeaderLine.TabIndex = 15
        Me.ComboBox_ColourHeaderLine.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(32, 212)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 16)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Body BackColor :"
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(23, 188)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(117, 16)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Footer BackColor :"
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(17, 166)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 16)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Header BackColor :"
        Me.Label14.Visible = False
        '
        'NumericUpDown_InterSectionSpacingPercent
        '
        Me.NumericUpDown_InterSectionSpacingPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_InterSectionSpacingPercent.Location = New System.Drawing.Point(452, 156)
        Me.NumericUpDown_InterSectionSpacingPercent.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown_InterSectionSpacingPercent.Name = "NumericUpDown_InterSectionSpacingPercent"
        Me.NumericUpDown_InterSectionSpacingPercent.Size = New System.Drawing.Size(40, 22)
        Me.NumericUpDown_InterSectionSpacingPercent.TabIndex = 11
        Me.NumericUpDown_InterSectionSpacingPercent.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown_InterSectionSpacingPercent.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(281, 159)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(167, 16)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Inter-section spacing Hight :"
        Me.Label9.Visible = False
        '
        'NumericUpDown_FooterHeightPercent
        '
        Me.NumericUpDown_FooterHeightPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_FooterHeightPercent.Location = New System.Drawing.Point(289, 64)
        Me.NumericUpDown_FooterHeightPercent.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDown_FooterHeightPercent.Name = "NumericUpDown_FooterHeightPercent"
        Me.NumericUpDown_FooterHeightPercent.Size = New System.Drawing.Size(40, 22)
        Me.NumericUpDown_FooterHeightPercent.TabIndex = 9
        Me.NumericUpDown_FooterHeightPercent.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown_FooterHeightPercent.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(190, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Footer Height :"
        Me.Label10.Visible = False
        '
        'NumericUpDown_HeaderHeightPercentage
        '
        Me.NumericUpDown_HeaderHeightPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_HeaderHeightPercentage.Location = New System.Drawing.Point(123, 64)
        Me.NumericUpDown_HeaderHeightPercentage.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDown_HeaderHeightPercentage.Name = "NumericUpDown_HeaderHeightPercentage"
        Me.NumericUpDown_HeaderHeightPercentage.Size = New System.Drawing.Size(40, 22)
        Me.NumericUpDown_HeaderHeightPercentage.TabIndex = 7
        Me.NumericUpDown_HeaderHeightPercentage.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown_HeaderHeightPercentage.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 16)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Header Height :"
        Me.Label11.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 129)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(168, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Click Here for Page Setup :"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(186, 125)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(95, 26)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "SetUp &Page"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PrintWin
        '
        Me.PrintWin.UseEXDialog = True
        '
        'PrintTextControl
        '
        Me.PrintTextControl.DocumentName = "Demo Text Print"
        '
        'FontPick
        '
        Me.FontPick.ShowColor = True
        '
        'PrintGraphicControl
        '
        Me.PrintGraphicControl.DocumentName = "Demo Graphic Print"
        '
        'PreviewPrint
        '
        Me.PreviewPrint.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PreviewPrint.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PreviewPrint.ClientSize = New System.Drawing.Size(400, 300)
        Me.PreviewPrint.Enabled = True
        Me.PreviewPrint.Icon = CType(resources.GetObject("PreviewPrint.Icon"), System.Drawing.Icon)
        Me.PreviewPrint.Name = "PreviewPrint"
        Me.PreviewPrint.Visible = False
        '
        'frm_option
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 436)
        Me.Controls.Add(Me.frame_company)
        Me.Controls.Add(Me.Group_Print)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.frame_formatiing)
        Me.Controls.Add(Me.frame_security)
        Me.Controls.Add(Me.farme_Invoice)
        Me.Controls.Add(Me.tab_1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_option"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control Settings"
        Me.tab_1.ResumeLayout(False)
        Me.frame_formatiing.ResumeLayout(False)
        Me.frame_formatiing.PerformLayout()
        Me.farme_Invoice.ResumeLayout(False)
        Me.farme_Invoice.PerformLayout()
        Me.frame_security.ResumeLayout(False)
        Me.frame_security.PerformLayout()
        Me.frame_company.ResumeLayout(False)
        Me.frame_company.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Group_Print.ResumeLayout(False)
        Me.Group_Print.PerformLayout()
        CType(Me.NumericUpDown_InterSectionSpacingPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_FooterHeightPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_HeaderHeightPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tab_1 As System.Windows.Forms.TabControl
    Friend WithEvents tab_company As System.Windows.Forms.TabPage
    Friend WithEvents tab_security As System.Windows.Forms.TabPage
    Friend WithEvents Invoice As System.Windows.Forms.TabPage
    Friend WithEvents frame_formatiing As System.Windows.Forms.GroupBox
    Friend WithEvents farme_Invoice As System.Windows.Forms.GroupBox
    Friend WithEvents frame_security As System.Windows.Forms.GroupBox
    Friend WithEvents frame_company As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_sales_message As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_company As System.Windows.Forms.TextBox
    Friend WithEvents chk_tax_val As System.Windows.Forms.CheckBox
    Friend WithEvents chk_discount As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_invoice_Notes As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_current As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_new As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_confirm As System.Windows.Forms.TextBox
    Friend WithEvents chk_sno As System.Windows.Forms.CheckBox
    Friend WithEvents chk_decimal As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msk_date As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_cancel As System.Windows.Forms.Button
    Friend WithEvents cmd_apply As System.Windows.Forms.Button
    Friend WithEvents tab_print As System.Windows.Forms.TabPage
    Friend WithEvents Group_Print As System.Windows.Forms.GroupBox
    Friend WithEvents PrintWin As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintTextControl As System.Drawing.Printing.PrintDocument
    Friend WithEvents FontPick As System.Windows.Forms.FontDialog
    Friend WithEvents GetGraphic As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintGraphicControl As System.Drawing.Printing.PrintDocument
    Friend WithEvents SetupPage As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PreviewPrint As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_InterSectionSpacingPercent As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_FooterHeightPercent As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_HeaderHeightPercentage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_ColourBodyline As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_ColourFooterLine As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_ColourHeaderLine As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_ColumnHeaderBrush As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_FooterBrush As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_HeaderBrush As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_user As System.Windows.Forms.TextBox
    Friend WithEvents lbl_sno As System.Windows.Forms.Label

End Class
