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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_sno = New System.Windows.Forms.Label
        Me.msk_date = New System.Windows.Forms.DateTimePicker
        Me.TXT_PONO = New System.Windows.Forms.TextBox
        Me.cmb_party = New System.Windows.Forms.ComboBox
        Me.cmb_item = New System.Windows.Forms.ComboBox
        Me.txt_qty = New System.Windows.Forms.TextBox
        Me.txt_rate = New System.Windows.Forms.TextBox
        Me.CMD_ADD_LINE = New System.Windows.Forms.Button
        Me.Grid1 = New AxMSFlexGridLib.AxMSFlexGrid
        Me.CMd_add = New System.Windows.Forms.Button
        Me.CMD_Save = New System.Windows.Forms.Button
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'The purchase's number, date, bill number and supplier; then the item, quantity and rate of a line
        '
        Dim Captions() As String = {"Purchase No", "Date", "Bill No", "Supplier", "Item", "Qty", "Rate"}
        Dim Fields() As System.Windows.Forms.Control = {Me.lbl_sno, Me.msk_date, Me.TXT_PONO, Me.cmb_party, Me.cmb_item, Me.txt_qty, Me.txt_rate}
        For i As Integer = 0 To Fields.Length - 1
            Me.Controls.Add(New System.Windows.Forms.Label With {.Text = Captions(i), .Location = New System.Drawing.Point(10 + (i Mod 4) * 190, 12 + (i \ 4) * 50), .Size = New System.Drawing.Size(180, 18)})
            Fields(i).Location = New System.Drawing.Point(10 + (i Mod 4) * 190, 30 + (i \ 4) * 50)
            Fields(i).Size = New System.Drawing.Size(180, 22)
            Fields(i).TabIndex = i
            Me.Controls.Add(Fields(i))
        Next
        Me.lbl_sno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.msk_date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.cmb_party.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_item.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMD_ADD_LINE.Location = New System.Drawing.Point(580, 78)
        Me.CMD_ADD_LINE.Size = New System.Drawing.Size(180, 26)
        Me.CMD_ADD_LINE.Text = "Add &Line"
        Me.CMD_ADD_LINE.TabIndex = 7
        '
        'Grid1: the purchase's lines
        '
        Me.Grid1.Location = New System.Drawing.Point(10, 114)
        Me.Grid1.Size = New System.Drawing.Size(750, 250)
        Me.Grid1.TabIndex = 8
        '
        'Buttons
        '
        Dim Buttons() As System.Windows.Forms.Button = {Me.CMd_add, Me.CMD_Save, Me.cmd_exit}
        Dim Texts() As String = {"&New", "&Save", "E&xit"}
        For i As Integer = 0 To Buttons.Length - 1
            Buttons(i).Location = New System.Drawing.Point(10 + i * 100, 374)
            Buttons(i).Size = New System.Drawing.Size(90, 28)
            Buttons(i).Text = Texts(i)
            Buttons(i).TabIndex = 9 + i
            Me.Controls.Add(Buttons(i))
        Next
        '
        'Frm_Mat_IN
        '
        Me.ClientSize = New System.Drawing.Size(770, 412)
        Me.Controls.Add(Me.CMD_ADD_LINE)
        Me.Controls.Add(Me.Grid1)
        Me.KeyPreview = True
        Me.Name = "Frm_Mat_IN"
        Me.Text = "Purchase Entry"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_sno As System.Windows.Forms.Label
    Friend WithEvents msk_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents TXT_PONO As System.Windows.Forms.TextBox
    Friend WithEvents cmb_party As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_item As System.Windows.Forms.ComboBox
    Friend WithEvents txt_qty As System.Windows.Forms.TextBox
    Friend WithEvents txt_rate As System.Windows.Forms.TextBox
    Friend WithEvents CMD_ADD_LINE As System.Windows.Forms.Button
    Friend WithEvents Grid1 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents CMd_add As System.Windows.Forms.Button
    Friend WithEvents CMD_Save As System.Windows.Forms.Button
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
End Class
