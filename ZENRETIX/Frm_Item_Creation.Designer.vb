<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Item_Creation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Item_Creation))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TXT_SERIAL_NO = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_sno = New System.Windows.Forms.Label()
        Me.TXT_ITEM_CODE = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CMD_ADD_CATEGORY = New System.Windows.Forms.Button()
        Me.TXT_CATEGORY = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CMD_ADD_CURRENCY = New System.Windows.Forms.Button()
        Me.CMD_ADD_SHADE = New System.Windows.Forms.Button()
        Me.CMD_ADD_COLOUR = New System.Windows.Forms.Button()
        Me.TXT_DESCIPTION = New System.Windows.Forms.TextBox()
        Me.TXT_CURRENCY = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TXT_PRICE = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TXT_SHADE = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TXT_COLOUR = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXT_ITEM_NAME = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LBL_ITEM = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmd_exit = New System.Windows.Forms.Button()
        Me.cmd_delete = New System.Windows.Forms.Button()
        Me.cmd_update = New System.Windows.Forms.Button()
        Me.Cmd_Cancel = New System.Windows.Forms.Button()
        Me.CMD_Save = New System.Windows.Forms.Button()
        Me.CMd_add = New System.Windows.Forms.Button()
        Me.cmd_print = New System.Windows.Forms.Button()
        Me.lbl_item_creation = New System.Windows.Forms.Label()
        Me.frame2 = New System.Windows.Forms.GroupBox()
        Me.LBL_MESSAGE = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grid1 = New AxMSFlexGridLib.AxMSFlexGrid()
        Me.Lister = New System.Windows.Forms.GroupBox()
        Me.TXT_LIST = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Tab1 = New System.Windows.Forms.TabControl()
        Me.tab_basic = New System.Windows.Forms.TabPage()
        Me.Detail = New System.Windows.Forms.TabPage()
        Me.Frame_Details = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TXT_NOTES = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txt_weight = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_replacement = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmb_warrenty = New System.Windows.Forms.NumericUpDown()
        Me.OFD1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.frame2.SuspendLayout()
        CType(Me.grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Lister.SuspendLayout()
        Me.Tab1.SuspendLayout()
        Me.Frame_Details.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_warrenty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.TXT_SERIAL_NO)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lbl_sno)
        Me.Panel1.Controls.Add(Me.TXT_ITEM_CODE)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.CMD_ADD_CATEGORY)
        Me.Panel1.Controls.Add(Me.TXT_CATEGORY)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.CMD_ADD_CURRENCY)
        Me.Panel1.Controls.Add(Me.CMD_ADD_SHADE)
        Me.Panel1.Controls.Add(Me.CMD_ADD_COLOUR)
        Me.Panel1.Controls.Add(Me.TXT_DESCIPTION)
        Me.Panel1.Controls.Add(Me.TXT_CURRENCY)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TXT_PRICE)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TXT_SHADE)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TXT_COLOUR)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TXT_ITEM_NAME)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LBL_ITEM)
        Me.Panel1.Location = New System.Drawing.Point(-1, 61)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(723, 304)
        Me.Panel1.TabIndex = 0
        '
        'TXT_SERIAL_NO
        '
        Me.TXT_SERIAL_NO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SERIAL_NO.Location = New System.Drawing.Point(135, 97)
        Me.TXT_SERIAL_NO.MaxLength = 20
        Me.TXT_SERIAL_NO.Name = "TXT_SERIAL_NO"
        Me.TXT_SERIAL_NO.Size = New System.Drawing.Size(165, 22)
        Me.TXT_SERIAL_NO.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(60, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Serial No :"
        '
        'lbl_sno
        '
        Me.lbl_sno.BackColor = System.Drawing.Color.White
        Me.lbl_sno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_sno.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sno.Location = New System.Drawing.Point(135, 27)
        Me.lbl_sno.Name = "lbl_sno"
        Me.lbl_sno.Size = New System.Drawing.Size(104, 20)
        Me.lbl_sno.TabIndex = 19
        Me.lbl_sno.Visible = False
        '
        'TXT_ITEM_CODE
        '
        Me.TXT_ITEM_CODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ITEM_CODE.Location = New System.Drawing.Point(135, 73)
        Me.TXT_ITEM_CODE.MaxLength = 20
        Me.TXT_ITEM_CODE.Name = "TXT_ITEM_CODE"
        Me.TXT_ITEM_CODE.Size = New System.Drawing.Size(165, 22)
        Me.TXT_ITEM_CODE.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(50, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Item Code :"
        '
        'CMD_ADD_CATEGORY
        '
        Me.CMD_ADD_CATEGORY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_ADD_CATEGORY.Image = My.Resources.Resources.addInfoBand
        Me.CMD_ADD_CATEGORY.Location = New System.Drawing.Point(371, 163)
        Me.CMD_ADD_CATEGORY.Name = "CMD_ADD_CATEGORY"
        Me.CMD_ADD_CATEGORY.Size = New System.Drawing.Size(29, 23)
        Me.CMD_ADD_CATEGORY.TabIndex = 7
        Me.CMD_ADD_CATEGORY.Text = "+"
        Me.CMD_ADD_CATEGORY.UseVisualStyleBackColor = True
        '
        'TXT_CATEGORY
        '
        Me.TXT_CATEGORY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CATEGORY.Location = New System.Drawing.Point(135, 169)
        Me.TXT_CATEGORY.MaxLength = 30
        Me.TXT_CATEGORY.Name = "TXT_CATEGORY"
        Me.TXT_CATEGORY.Size = New System.Drawing.Size(235, 22)
        Me.TXT_CATEGORY.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(58, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 16)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Category :"
        '
        'CMD_ADD_CURRENCY
        '
        Me.CMD_ADD_CURRENCY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_ADD_CURRENCY.Image = My.Resources.Resources.addInfoBand
        Me.CMD_ADD_CURRENCY.Location = New System.Drawing.Point(452, 193)
        Me.CMD_ADD_CURRENCY.Name = "CMD_ADD_CURRENCY"
        Me.CMD_ADD_CURRENCY.Size = New System.Drawing.Size(29, 23)
        Me.CMD_ADD_CURRENCY.TabIndex = 10
        Me.CMD_ADD_CURRENCY.Text = "+"
        Me.CMD_ADD_CURRENCY.UseVisualStyleBackColor = True
        '
        'CMD_ADD_SHADE
        '
        Me.CMD_ADD_SHADE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_ADD_SHADE.Image = My.Resources.Resources.addInfoBand
        Me.CMD_ADD_SHADE.Location = New System.Drawing.Point(371, 145)
        Me.CMD_ADD_SHADE.Name = "CMD_ADD_SHADE"
        Me.CMD_ADD_SHADE.Size = New System.Drawing.Size(29, 23)
        Me.CMD_ADD_SHADE.TabIndex = 5
        Me.CMD_ADD_SHADE.Text = "+"
        Me.CMD_ADD_SHADE.UseVisualStyleBackColor = True
        '
        'CMD_ADD_COLOUR
        '
        Me.CMD_ADD_COLOUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_ADD_COLOUR.Image = My.Resources.Resources.addInfoBand
        Me.CMD_ADD_COLOUR.Location = New System.Drawing.Point(371, 122)
        Me.CMD_ADD_COLOUR.Name = "CMD_ADD_COLOUR"
        Me.CMD_ADD_COLOUR.Size = New System.Drawing.Size(29, 23)
        Me.CMD_ADD_COLOUR.TabIndex = 3
        Me.CMD_ADD_COLOUR.Text = "+"
        Me.CMD_ADD_COLOUR.UseVisualStyleBackColor = True
        '
        'TXT_DESCIPTION
        '
        Me.TXT_DESCIPTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DESCIPTION.Location = New System.Drawing.Point(135, 217)
        Me.TXT_DESCIPTION.MaxLength = 100
        Me.TXT_DESCIPTION.Multiline = True
        Me.TXT_DESCIPTION.Name = "TXT_DESCIPTION"
        Me.TXT_DESCIPTION.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT_DESCIPTION.Size = New System.Drawing.Size(436, 68)
        Me.TXT_DESCIPTION.TabIndex = 11
        '
        'TXT_CURRENCY
        '
        Me.TXT_CURRENCY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CURRENCY.Location = New System.Drawing.Point(364, 193)
        Me.TXT_CURRENCY.MaxLength = 35
        Me.TXT_CURRENCY.Name = "TXT_CURRENCY"
        Me.TXT_CURRENCY.Size = New System.Drawing.Size(87, 22)
        Me.TXT_CURRENCY.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(291, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Currency :"
        '
        'TXT_PRICE
        '
        Me.TXT_PRICE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PRICE.Location = New System.Drawing.Point(135, 193)
        Me.TXT_PRICE.MaxLength = 12
        Me.TXT_PRICE.Name = "TXT_PRICE"
        Me.TXT_PRICE.Size = New System.Drawing.Size(139, 22)
        Me.TXT_PRICE.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(87, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Price :"
        '
        'TXT_SHADE
        '
        Me.TXT_SHADE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SHADE.Location = New System.Drawing.Point(135, 145)
        Me.TXT_SHADE.MaxLength = 30
        Me.TXT_SHADE.Name = "TXT_SHADE"
        Me.TXT_SHADE.Size = New System.Drawing.Size(235, 22)
        Me.TXT_SHADE.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(77, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Shade :"
        '
        'TXT_COLOUR
        '
        Me.TXT_COLOUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_COLOUR.Location = New System.Drawing.Point(135, 121)
        Me.TXT_COLOUR.MaxLength = 30
        Me.TXT_COLOUR.Name = "TXT_COLOUR"
        Me.TXT_COLOUR.Size = New System.Drawing.Size(235, 22)
        Me.TXT_COLOUR.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(77, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Colour :"
        '
        'TXT_ITEM_NAME
        '
        Me.TXT_ITEM_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ITEM_NAME.Location = New System.Drawing.Point(135, 49)
        Me.TXT_ITEM_NAME.MaxLength = 35
        Me.TXT_ITEM_NAME.Name = "TXT_ITEM_NAME"
        Me.TXT_ITEM_NAME.Size = New System.Drawing.Size(320, 22)
        Me.TXT_ITEM_NAME.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(41, 219)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Description  :"
        '
        'LBL_ITEM
        '
        Me.LBL_ITEM.AutoSize = True
        Me.LBL_ITEM.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_ITEM.Location = New System.Drawing.Point(47, 54)
        Me.LBL_ITEM.Name = "LBL_ITEM"
        Me.LBL_ITEM.Size = New System.Drawing.Size(90, 16)
        Me.LBL_ITEM.TabIndex = 0
        Me.LBL_ITEM.Text = "Item Name :"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.cmd_exit)
        Me.Panel2.Controls.Add(Me.cmd_delete)
        Me.Panel2.Controls.Add(Me.cmd_update)
        Me.Panel2.Controls.Add(Me.Cmd_Cancel)
        Me.Panel2.Controls.Add(Me.CMD_Save)
        Me.Panel2.Controls.Add(Me.CMd_add)
        Me.Panel2.Controls.Add(Me.cmd_print)
        Me.Panel2.Location = New System.Drawing.Point(0, 365)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(723, 49)
        Me.Panel2.TabIndex = 1
        '
        'cmd_exit
        '
        Me.cmd_exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_exit.Location = New System.Drawing.Point(610, 12)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(87, 28)
        Me.cmd_exit.TabIndex = 18
        Me.cmd_exit.Text = "&Exit"
        Me.cmd_exit.UseVisualStyleBackColor = True
        '
        'cmd_delete
        '
        Me.cmd_delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_delete.Location = New System.Drawing.Point(491, 12)
        Me.cmd_delete.Name = "cmd_delete"
        Me.cmd_delete.Size = New System.Drawing.Size(87, 28)
        Me.cmd_delete.TabIndex = 16
        Me.cmd_delete.Text = "&Delete"
        Me.cmd_delete.UseVisualStyleBackColor = True
        '
        'cmd_update
        '
        Me.cmd_update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_update.Location = New System.Drawing.Point(372, 12)
        Me.cmd_update.Name = "cmd_update"
        Me.cmd_update.Size = New System.Drawing.Size(87, 28)
        Me.cmd_update.TabIndex = 15
        Me.cmd_update.Text = "&Update"
        Me.cmd_update.UseVisualStyleBackColor = True
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Cancel.Location = New System.Drawing.Point(253, 12)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.Size = New System.Drawing.Size(87, 28)
        Me.Cmd_Cancel.TabIndex = 14
        Me.Cmd_Cancel.Text = "&Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        '
        'CMD_Save
        '
        Me.CMD_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Save.Location = New System.Drawing.Point(134, 12)
        Me.CMD_Save.Name = "CMD_Save"
        Me.CMD_Save.Size = New System.Drawing.Size(87, 28)
        Me.CMD_Save.TabIndex = 12
        Me.CMD_Save.Text = "&Save"
        Me.CMD_Save.UseVisualStyleBackColor = True
        '
        'CMd_add
        '
        Me.CMd_add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMd_add.Location = New System.Drawing.Point(15, 12)
        Me.CMd_add.Name = "CMd_add"
        Me.CMd_add.Size = New System.Drawing.Size(87, 28)
        Me.CMd_add.TabIndex = 13
        Me.CMd_add.Text = "&Add"
        Me.CMd_add.UseVisualStyleBackColor = True
        '
        'cmd_print
        '
        Me.cmd_print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_print.Location = New System.Drawing.Point(492, 12)
        Me.cmd_print.Name = "cmd_print"
        Me.cmd_print.Size = New System.Drawing.Size(87, 28)
        Me.cmd_print.TabIndex = 17
        Me.cmd_print.Text = "&Print"
        Me.cmd_print.UseVisualStyleBackColor = True
        Me.cmd_print.Visible = False
        '
        'lbl_item_creation
        '
        Me.lbl_item_creation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_item_creation.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_item_creation.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_item_creation.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_item_creation.Location = New System.Drawing.Point(-1, 0)
        Me.lbl_item_creation.Name = "lbl_item_creation"
        Me.lbl_item_creation.Size = New System.Drawing.Size(724, 37)
        Me.lbl_item_creation.TabIndex = 2
        Me.lbl_item_creation.Text = "Item Creation"
        Me.lbl_item_creation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frame2
        '
        Me.frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.frame2.Controls.Add(Me.LBL_MESSAGE)
        Me.frame2.Controls.Add(Me.Button1)
        Me.frame2.Controls.Add(Me.grid1)
        Me.frame2.Location = New System.Drawing.Point(498, 164)
        Me.frame2.Name = "frame2"
        Me.frame2.Size = New System.Drawing.Size(722, 368)
        Me.frame2.TabIndex = 4
        Me.frame2.TabStop = False
        Me.frame2.Visible = False
        '
        'LBL_MESSAGE
        '
        Me.LBL_MESSAGE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_MESSAGE.Location = New System.Drawing.Point(6, 347)
        Me.LBL_MESSAGE.Name = "LBL_MESSAGE"
        Me.LBL_MESSAGE.Size = New System.Drawing.Size(252, 14)
        Me.LBL_MESSAGE.TabIndex = 3
        Me.LBL_MESSAGE.Text = "Press Enter or DBL Click for Selection"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(637, 339)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 26)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&Back"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'grid1
        '
        Me.grid1.Location = New System.Drawing.Point(4, 11)
        Me.grid1.Name = "grid1"
        Me.grid1.OcxState = CType(resources.GetObject("grid1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.grid1.Size = New System.Drawing.Size(715, 327)
        Me.grid1.TabIndex = 0
        '
        'Lister
        '
        Me.Lister.BackColor = System.Drawing.Color.Blue
        Me.Lister.Controls.Add(Me.TXT_LIST)
        Me.Lister.Controls.Add(Me.Label10)
        Me.Lister.Controls.Add(Me.Label8)
        Me.Lister.Controls.Add(Me.ListBox1)
        Me.Lister.Location = New System.Drawing.Point(195, 83)
        Me.Lister.Name = "Lister"
        Me.Lister.Size = New System.Drawing.Size(250, 241)
        Me.Lister.TabIndex = 6
        Me.Lister.TabStop = False
        Me.Lister.Visible = False
        '
        'TXT_LIST
        '
        Me.TXT_LIST.BackColor = System.Drawing.Color.White
        Me.TXT_LIST.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LIST.Location = New System.Drawing.Point(1, 19)
        Me.TXT_LIST.Name = "TXT_LIST"
        Me.TXT_LIST.Size = New System.Drawing.Size(247, 22)
        Me.TXT_LIST.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1, 222)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(247, 18)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Ohh..."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Cyan
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(249, 19)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Select Your List Value"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(1, 41)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(247, 196)
        Me.ListBox1.TabIndex = 0
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.tab_basic)
        Me.Tab1.Controls.Add(Me.Detail)
        Me.Tab1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab1.Location = New System.Drawing.Point(-1, 37)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(671, 25)
        Me.Tab1.TabIndex = 9
        '
        'tab_basic
        '
        Me.tab_basic.Location = New System.Drawing.Point(4, 25)
        Me.tab_basic.Name = "tab_basic"
        Me.tab_basic.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_basic.Size = New System.Drawing.Size(663, 0)
        Me.tab_basic.TabIndex = 0
        Me.tab_basic.Text = "Basic Information"
        Me.tab_basic.UseVisualStyleBackColor = True
        '
        'Detail
        '
        Me.Detail.Location = New System.Drawing.Point(4, 25)
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New System.Windows.Forms.Padding(3)
        Me.Detail.Size = New System.Drawing.Size(663, 0)
        Me.Detail.TabIndex = 1
        Me.Detail.Text = "Details"
        Me.Detail.UseVisualStyleBackColor = True
        '
        'Frame_Details
        '
        Me.Frame_Details.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame_Details.Controls.Add(Me.Label15)
        Me.Frame_Details.Controls.Add(Me.TXT_NOTES)
        Me.Frame_Details.Controls.Add(Me.Label14)
        Me.Frame_Details.Controls.Add(Me.Button3)
        Me.Frame_Details.Controls.Add(Me.Button2)
        Me.Frame_Details.Controls.Add(Me.PictureBox1)
        Me.Frame_Details.Controls.Add(Me.txt_weight)
        Me.Frame_Details.Controls.Add(Me.Label13)
        Me.Frame_Details.Controls.Add(Me.txt_replacement)
        Me.Frame_Details.Controls.Add(Me.Label12)
        Me.Frame_Details.Controls.Add(Me.Label11)
        Me.Frame_Details.Controls.Add(Me.cmb_warrenty)
        Me.Frame_Details.Location = New System.Drawing.Point(196, 62)
        Me.Frame_Details.Name = "Frame_Details"
        Me.Frame_Details.Size = New System.Drawing.Size(721, 300)
        Me.Frame_Details.TabIndex = 10
        Me.Frame_Details.TabStop = False
        Me.Frame_Details.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(484, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(222, 21)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = " Item Image"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_NOTES
        '
        Me.TXT_NOTES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NOTES.Location = New System.Drawing.Point(123, 112)
        Me.TXT_NOTES.Multiline = True
        Me.TXT_NOTES.Name = "TXT_NOTES"
        Me.TXT_NOTES.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT_NOTES.Size = New System.Drawing.Size(356, 68)
        Me.TXT_NOTES.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 114)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(123, 16)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Warranty Notes :"
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(619, 265)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 25)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "C&lear"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(484, 265)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 25)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "&Add"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(484, 110)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(222, 155)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'txt_weight
        '
        Me.txt_weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_weight.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_weight.Location = New System.Drawing.Point(184, 83)
        Me.txt_weight.MaxLength = 10
        Me.txt_weight.Name = "txt_weight"
        Me.txt_weight.Size = New System.Drawing.Size(88, 23)
        Me.txt_weight.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(57, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(126, 16)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Weight :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_replacement
        '
        Me.txt_replacement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_replacement.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_replacement.Location = New System.Drawing.Point(184, 56)
        Me.txt_replacement.MaxLength = 15
        Me.txt_replacement.Name = "txt_replacement"
        Me.txt_replacement.Size = New System.Drawing.Size(87, 23)
        Me.txt_replacement.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(60, 59)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(126, 15)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Replacement Cost :"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(54, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 19)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Warranty (Months) :"
        '
        'cmb_warrenty
        '
        Me.cmb_warrenty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmb_warrenty.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_warrenty.Location = New System.Drawing.Point(194, 29)
        Me.cmb_warrenty.Name = "cmb_warrenty"
        Me.cmb_warrenty.Size = New System.Drawing.Size(63, 23)
        Me.cmb_warrenty.TabIndex = 0
        '
        'Frm_Item_Creation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(723, 414)
        Me.Controls.Add(Me.frame2)
        Me.Controls.Add(Me.Frame_Details)
        Me.Controls.Add(Me.Tab1)
        Me.Controls.Add(Me.Lister)
        Me.Controls.Add(Me.lbl_item_creation)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Item_Creation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item Creation"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.frame2.ResumeLayout(False)
        CType(Me.grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Lister.ResumeLayout(False)
        Me.Lister.PerformLayout()
        Me.Tab1.ResumeLayout(False)
        Me.Frame_Details.ResumeLayout(False)
        Me.Frame_Details.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_warrenty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_item_creation As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LBL_ITEM As System.Windows.Forms.Label
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
    Friend WithEvents cmd_print As System.Windows.Forms.Button
    Friend WithEvents cmd_delete As System.Windows.Forms.Button
    Friend WithEvents cmd_update As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents CMD_Save As System.Windows.Forms.Button
    Friend WithEvents CMd_add As System.Windows.Forms.Button
    Friend WithEvents TXT_ITEM_NAME As System.Windows.Forms.TextBox
    Friend WithEvents TXT_SHADE As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TXT_COLOUR As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TXT_PRICE As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXT_CURRENCY As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TXT_DESCIPTION As System.Windows.Forms.TextBox
    Friend WithEvents CMD_ADD_COLOUR As System.Windows.Forms.Button
    Friend WithEvents CMD_ADD_CURRENCY As System.Windows.Forms.Button
    Friend WithEvents CMD_ADD_SHADE As System.Windows.Forms.Button
    Friend WithEvents CMD_ADD_CATEGORY As System.Windows.Forms.Button
    Friend WithEvents TXT_CATEGORY As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TXT_ITEM_CODE As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_sno As System.Windows.Forms.Label
    Friend WithEvents frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents grid1 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LBL_MESSAGE As System.Windows.Forms.Label
    Friend WithEvents Lister As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TXT_LIST As System.Windows.Forms.TextBox
    Friend WithEvents Tab1 As System.Windows.Forms.TabControl
    Friend WithEvents tab_basic As System.Windows.Forms.TabPage
    Friend WithEvents Detail As System.Windows.Forms.TabPage
    Friend WithEvents TXT_SERIAL_NO As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Frame_Details As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_warrenty As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_weight As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_replacement As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OFD1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TXT_NOTES As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
