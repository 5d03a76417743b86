<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_part_create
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Grid1 = New AxMSFlexGridLib.AxMSFlexGrid
        Me.CMD_BACK = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.LBL_sNO = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_code = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_name = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_address = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_city = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_state = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_country = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_telephone = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_mobile = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_credit = New System.Windows.Forms.TextBox
        Me.CMd_add = New System.Windows.Forms.Button
        Me.CMD_Save = New System.Windows.Forms.Button
        Me.Cmd_Cancel = New System.Windows.Forms.Button
        Me.cmd_update = New System.Windows.Forms.Button
        Me.cmd_delete = New System.Windows.Forms.Button
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Grid1)
        Me.GroupBox1.Controls.Add(Me.CMD_BACK)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 300)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Visible = False
        '
        'Grid1
        '
        Me.Grid1.Location = New System.Drawing.Point(7, 14)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(546, 244)
        Me.Grid1.TabIndex = 0
        '
        'CMD_BACK
        '
        Me.CMD_BACK.Location = New System.Drawing.Point(465, 264)
        Me.CMD_BACK.Name = "CMD_BACK"
        Me.CMD_BACK.Size = New System.Drawing.Size(88, 28)
        Me.CMD_BACK.TabIndex = 1
        Me.CMD_BACK.Text = "&Back"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LBL_sNO)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txt_code)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txt_name)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txt_address)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txt_city)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txt_state)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txt_country)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txt_telephone)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txt_mobile)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txt_credit)
        Me.Panel1.Location = New System.Drawing.Point(0, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 300)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "S No"
        '
        'LBL_sNO
        '
        Me.LBL_sNO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBL_sNO.Location = New System.Drawing.Point(105, 10)
        Me.LBL_sNO.Name = "LBL_sNO"
        Me.LBL_sNO.Size = New System.Drawing.Size(320, 20)
        Me.LBL_sNO.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Party Code"
        '
        'txt_code
        '
        Me.txt_code.Location = New System.Drawing.Point(105, 38)
        Me.txt_code.Name = "txt_code"
        Me.txt_code.Size = New System.Drawing.Size(320, 20)
        Me.txt_code.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Party Name"
        '
        'txt_name
        '
        Me.txt_name.Location = New System.Drawing.Point(105, 66)
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(320, 20)
        Me.txt_name.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Address"
        '
        'txt_address
        '
        Me.txt_address.Location = New System.Drawing.Point(105, 94)
        Me.txt_address.Name = "txt_address"
        Me.txt_address.Size = New System.Drawing.Size(320, 20)
        Me.txt_address.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "City"
        '
        'txt_city
        '
        Me.txt_city.Location = New System.Drawing.Point(105, 122)
        Me.txt_city.Name = "txt_city"
        Me.txt_city.Size = New System.Drawing.Size(320, 20)
        Me.txt_city.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "State"
        '
        'txt_state
        '
        Me.txt_state.Location = New System.Drawing.Point(105, 150)
        Me.txt_state.Name = "txt_state"
        Me.txt_state.Size = New System.Drawing.Size(320, 20)
        Me.txt_state.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Country"
        '
        'txt_country
        '
        Me.txt_country.Location = New System.Drawing.Point(105, 178)
        Me.txt_country.Name = "txt_country"
        Me.txt_country.Size = New System.Drawing.Size(320, 20)
        Me.txt_country.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 20)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Telephone"
        '
        'txt_telephone
        '
        Me.txt_telephone.Location = New System.Drawing.Point(105, 206)
        Me.txt_telephone.Name = "txt_telephone"
        Me.txt_telephone.Size = New System.Drawing.Size(320, 20)
        Me.txt_telephone.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 236)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 20)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Mobile"
        '
        'txt_mobile
        '
        Me.txt_mobile.Location = New System.Drawing.Point(105, 234)
        Me.txt_mobile.Name = "txt_mobile"
        Me.txt_mobile.Size = New System.Drawing.Size(320, 20)
        Me.txt_mobile.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 20)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Credit Limit"
        '
        'txt_credit
        '
        Me.txt_credit.Location = New System.Drawing.Point(105, 262)
        Me.txt_credit.Name = "txt_credit"
        Me.txt_credit.Size = New System.Drawing.Size(320, 20)
        Me.txt_credit.TabIndex = 9
        '
        'CMd_add
        '
        Me.CMd_add.Location = New System.Drawing.Point(5, 8)
        Me.CMd_add.Name = "CMd_add"
        Me.CMd_add.Size = New System.Drawing.Size(88, 28)
        Me.CMd_add.TabIndex = 2
        Me.CMd_add.Text = "&Add"
        '
        'CMD_Save
        '
        Me.CMD_Save.Location = New System.Drawing.Point(97, 8)
        Me.CMD_Save.Name = "CMD_Save"
        Me.CMD_Save.Size = New System.Drawing.Size(88, 28)
        Me.CMD_Save.TabIndex = 3
        Me.CMD_Save.Text = "&Save"
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Location = New System.Drawing.Point(189, 8)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.Size = New System.Drawing.Size(88, 28)
        Me.Cmd_Cancel.TabIndex = 4
        Me.Cmd_Cancel.Text = "&Cancel"
        '
        'cmd_update
        '
        Me.cmd_update.Location = New System.Drawing.Point(281, 8)
        Me.cmd_update.Name = "cmd_update"
        Me.cmd_update.Size = New System.Drawing.Size(88, 28)
        Me.cmd_update.TabIndex = 5
        Me.cmd_update.Text = "&Update"
        '
        'cmd_delete
        '
        Me.cmd_delete.Location = New System.Drawing.Point(373, 8)
        Me.cmd_delete.Name = "cmd_delete"
        Me.cmd_delete.Size = New System.Drawing.Size(88, 28)
        Me.cmd_delete.TabIndex = 6
        Me.cmd_delete.Text = "&Delete"
        '
        'cmd_exit
        '
        Me.cmd_exit.Location = New System.Drawing.Point(465, 8)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(88, 28)
        Me.cmd_exit.TabIndex = 7
        Me.cmd_exit.Text = "E&xit"
        '
        'frm_part_create
        '
        Me.ClientSize = New System.Drawing.Size(560, 350)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CMd_add)
        Me.Controls.Add(Me.CMD_Save)
        Me.Controls.Add(Me.Cmd_Cancel)
        Me.Controls.Add(Me.cmd_update)
        Me.Controls.Add(Me.cmd_delete)
        Me.Controls.Add(Me.cmd_exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_part_create"
        Me.Text = "Party Creation"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid1 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents CMD_BACK As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LBL_sNO As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_code As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_address As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_city As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_state As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_country As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_telephone As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_mobile As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_credit As System.Windows.Forms.TextBox
    Friend WithEvents CMd_add As System.Windows.Forms.Button
    Friend WithEvents CMD_Save As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents cmd_update As System.Windows.Forms.Button
    Friend WithEvents cmd_delete As System.Windows.Forms.Button
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
End Class
