<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Mat_IN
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_sno = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.msk_date = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.TXT_PONO = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmb_party = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmb_item = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_qty = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_rate = New System.Windows.Forms.TextBox
        Me.CMd_add = New System.Windows.Forms.Button
        Me.CMD_Save = New System.Windows.Forms.Button
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.CMD_ADD_LINE = New System.Windows.Forms.Button
        Me.Grid1 = New AxMSFlexGridLib.AxMSFlexGrid
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Purchase No"
        '
        'lbl_sno
        '
        Me.lbl_sno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_sno.Location = New System.Drawing.Point(10, 30)
        Me.lbl_sno.Name = "lbl_sno"
        Me.lbl_sno.Size = New System.Drawing.Size(180, 22)
        Me.lbl_sno.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(200, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Date"
        '
        'msk_date
        '
        Me.msk_date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.msk_date.Location = New System.Drawing.Point(200, 30)
        Me.msk_date.Name = "msk_date"
        Me.msk_date.Size = New System.Drawing.Size(180, 22)
        Me.msk_date.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(390, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Bill No"
        '
        'TXT_PONO
        '
        Me.TXT_PONO.Location = New System.Drawing.Point(390, 30)
        Me.TXT_PONO.Name = "TXT_PONO"
        Me.TXT_PONO.Size = New System.Drawing.Size(180, 22)
        Me.TXT_PONO.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(580, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Supplier"
        '
        'cmb_party
        '
        Me.cmb_party.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_party.Location = New System.Drawing.Point(580, 30)
        Me.cmb_party.Name = "cmb_party"
        Me.cmb_party.Size = New System.Drawing.Size(180, 22)
        Me.cmb_party.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Item"
        '
        'cmb_item
        '
        Me.cmb_item.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_item.Location = New System.Drawing.Point(10, 80)
        Me.cmb_item.Name = "cmb_item"
        Me.cmb_item.Size = New System.Drawing.Size(180, 22)
        Me.cmb_item.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(200, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 18)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Qty"
        '
        'txt_qty
        '
        Me.txt_qty.Location = New System.Drawing.Point(200, 80)
        Me.txt_qty.Name = "txt_qty"
        Me.txt_qty.Size = New System.Drawing.Size(180, 22)
        Me.txt_qty.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(390, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(180, 18)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Rate"
        '
        'txt_rate
        '
        Me.txt_rate.Location = New System.Drawing.Point(390, 80)
        Me.txt_rate.Name = "txt_rate"
        Me.txt_rate.Size = New System.Drawing.Size(180, 22)
        Me.txt_rate.TabIndex = 6
        '
        'CMd_add
        '
        Me.CMd_add.Location = New System.Drawing.Point(10, 374)
        Me.CMd_add.Name = "CMd_add"
        Me.CMd_add.Size = New System.Drawing.Size(90, 28)
        Me.CMd_add.TabIndex = 9
        Me.CMd_add.Text = "&New"
        '
        'CMD_Save
        '
        Me.CMD_Save.Location = New System.Drawing.Point(110, 374)
        Me.CMD_Save.Name = "CMD_Save"
        Me.CMD_Save.Size = New System.Drawing.Size(90, 28)
        Me.CMD_Save.TabIndex = 10
        Me.CMD_Save.Text = "&Save"
        '
        'cmd_exit
        '
        Me.cmd_exit.Location = New System.Drawing.Point(210, 374)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(90, 28)
        Me.cmd_exit.TabIndex = 11
        Me.cmd_exit.Text = "E&xit"
        '
        'CMD_ADD_LINE
        '
        Me.CMD_ADD_LINE.Location = New System.Drawing.Point(580, 78)
        Me.CMD_ADD_LINE.Name = "CMD_ADD_LINE"
        Me.CMD_ADD_LINE.Size = New System.Drawing.Size(180, 26)
        Me.CMD_ADD_LINE.TabIndex = 7
        Me.CMD_ADD_LINE.Text = "Add &Line"
        '
        'Grid1
        '
        Me.Grid1.Location = New System.Drawing.Point(10, 114)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(750, 250)
        Me.Grid1.TabIndex = 8
        '
        'Frm_Mat_IN
        '
        Me.ClientSize = New System.Drawing.Size(770, 412)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_sno)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.msk_date)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TXT_PONO)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmb_party)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb_item)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_qty)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_rate)
        Me.Controls.Add(Me.CMd_add)
        Me.Controls.Add(Me.CMD_Save)
        Me.Controls.Add(Me.cmd_exit)
        Me.Controls.Add(Me.CMD_ADD_LINE)
        Me.Controls.Add(Me.Grid1)
        Me.KeyPreview = True
        Me.Name = "Frm_Mat_IN"
        Me.Text = "Purchase Entry"
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_sno As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents msk_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TXT_PONO As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb_party As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_item As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_qty As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_rate As System.Windows.Forms.TextBox
    Friend WithEvents CMd_add As System.Windows.Forms.Button
    Friend WithEvents CMD_Save As System.Windows.Forms.Button
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
    Friend WithEvents CMD_ADD_LINE As System.Windows.Forms.Button
    Friend WithEvents Grid1 As AxMSFlexGridLib.AxMSFlexGrid
End Class
