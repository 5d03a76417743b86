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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LBL_sNO = New System.Windows.Forms.Label
        Me.txt_code = New System.Windows.Forms.TextBox
        Me.txt_name = New System.Windows.Forms.TextBox
        Me.txt_address = New System.Windows.Forms.TextBox
        Me.txt_city = New System.Windows.Forms.TextBox
        Me.txt_state = New System.Windows.Forms.TextBox
        Me.txt_country = New System.Windows.Forms.TextBox
        Me.txt_telephone = New System.Windows.Forms.TextBox
        Me.txt_mobile = New System.Windows.Forms.TextBox
        Me.txt_credit = New System.Windows.Forms.TextBox
        Me.CMd_add = New System.Windows.Forms.Button
        Me.CMD_Save = New System.Windows.Forms.Button
        Me.Cmd_Cancel = New System.Windows.Forms.Button
        Me.cmd_update = New System.Windows.Forms.Button
        Me.cmd_delete = New System.Windows.Forms.Button
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Grid1 = New AxMSFlexGridLib.AxMSFlexGrid
        Me.CMD_BACK = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1: the party's fields, each under its caption
        '
        Dim Captions() As String = {"S No", "Party Code", "Party Name", "Address", "City", "State", "Country", "Telephone", "Mobile", "Credit Limit"}
        Dim Fields() As System.Windows.Forms.Control = {Me.LBL_sNO, Me.txt_code, Me.txt_name, Me.txt_address, Me.txt_city, Me.txt_state, Me.txt_country, Me.txt_telephone, Me.txt_mobile, Me.txt_credit}
        For i As Integer = 0 To Fields.Length - 1
            Me.Panel1.Controls.Add(New System.Windows.Forms.Label With {.Text = Captions(i), .Location = New System.Drawing.Point(10, 12 + i * 28), .Size = New System.Drawing.Size(90, 20)})
            Fields(i).Location = New System.Drawing.Point(105, 10 + i * 28)
            Fields(i).Size = New System.Drawing.Size(320, 20)
            Fields(i).TabIndex = i
            Me.Panel1.Controls.Add(Fields(i))
        Next
        Me.LBL_sNO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(0, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 300)
        Me.Panel1.TabIndex = 1
        '
        'Buttons
        '
        Dim Buttons() As System.Windows.Forms.Button = {Me.CMd_add, Me.CMD_Save, Me.Cmd_Cancel, Me.cmd_update, Me.cmd_delete, Me.cmd_exit}
        Dim Texts() As String = {"&Add", "&Save", "&Cancel", "&Update", "&Delete", "E&xit"}
        For i As Integer = 0 To Buttons.Length - 1
            Buttons(i).Location = New System.Drawing.Point(5 + i * 92, 8)
            Buttons(i).Size = New System.Drawing.Size(88, 28)
            Buttons(i).Text = Texts(i)
            Buttons(i).TabIndex = 2 + i
        Next
        '
        'GroupBox1: the parties listed for updation
        '
        Me.GroupBox1.Controls.Add(Me.Grid1)
        Me.GroupBox1.Controls.Add(Me.CMD_BACK)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 300)
        Me.GroupBox1.Visible = False
        Me.Grid1.Location = New System.Drawing.Point(7, 14)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(546, 244)
        Me.Grid1.TabIndex = 0
        Me.CMD_BACK.Location = New System.Drawing.Point(465, 264)
        Me.CMD_BACK.Size = New System.Drawing.Size(88, 28)
        Me.CMD_BACK.Text = "&Back"
        Me.CMD_BACK.TabIndex = 1
        '
        'frm_part_create
        '
        Me.ClientSize = New System.Drawing.Size(560, 350)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.AddRange(Buttons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_part_create"
        Me.Text = "Party Creation"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LBL_sNO As System.Windows.Forms.Label
    Friend WithEvents txt_code As System.Windows.Forms.TextBox
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents txt_address As System.Windows.Forms.TextBox
    Friend WithEvents txt_city As System.Windows.Forms.TextBox
    Friend WithEvents txt_state As System.Windows.Forms.TextBox
    Friend WithEvents txt_country As System.Windows.Forms.TextBox
    Friend WithEvents txt_telephone As System.Windows.Forms.TextBox
    Friend WithEvents txt_mobile As System.Windows.Forms.TextBox
    Friend WithEvents txt_credit As System.Windows.Forms.TextBox
    Friend WithEvents CMd_add As System.Windows.Forms.Button
    Friend WithEvents CMD_Save As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents cmd_update As System.Windows.Forms.Button
    Friend WithEvents cmd_delete As System.Windows.Forms.Button
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid1 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents CMD_BACK As System.Windows.Forms.Button
End Class
