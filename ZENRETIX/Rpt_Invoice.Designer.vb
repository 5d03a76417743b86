<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rpt_Invoice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rpt_Invoice))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.msk_to = New System.Windows.Forms.DateTimePicker
        Me.msk_from = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_PONO = New System.Windows.Forms.TextBox
        Me.txt_partycode = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.cmd_show = New System.Windows.Forms.Button
        Me.frame_invoice = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl_dateto = New System.Windows.Forms.Label
        Me.lbl_datefrom = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl_partycode = New System.Windows.Forms.Label
        Me.cmd_Close = New System.Windows.Forms.Button
        Me.cmd_print = New System.Windows.Forms.Button
        Me.cmd_back = New System.Windows.Forms.Button
        Me.Grid1 = New AxMSFlexGridLib.AxMSFlexGrid
        Me.PrintTextControl = New System.Drawing.Printing.PrintDocument
        Me.PrintGraphicControl = New System.Drawing.Printing.PrintDocument
        Me.PrintWin = New System.Windows.Forms.PrintDialog
        Me.GetGraphic = New System.Windows.Forms.OpenFileDialog
        Me.SetupPage = New System.Windows.Forms.PageSetupDialog
        Me.FontPick = New System.Windows.Forms.FontDialog
        Me.PreviewPrint = New System.Windows.Forms.PrintPreviewDialog
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.S_No = New System.Windows.Forms.ColumnHeader
        Me.Item_Code = New System.Windows.Forms.ColumnHeader
        Me.item_name = New System.Windows.Forms.ColumnHeader
        Me.Quantity = New System.Windows.Forms.ColumnHeader
        Me.Rate = New System.Windows.Forms.ColumnHeader
        Me.Amount = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1.SuspendLayout()
        Me.frame_invoice.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.msk_to)
        Me.GroupBox1.Controls.Add(Me.msk_from)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt_PONO)
        Me.GroupBox1.Controls.Add(Me.txt_partycode)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmd_exit)
        Me.GroupBox1.Controls.Add(Me.cmd_show)
        Me.GroupBox1.Location = New System.Drawing.Point(202, 137)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(555, 277)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'msk_to
        '
        Me.msk_to.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msk_to.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.msk_to.Location = New System.Drawing.Point(310, 143)
        Me.msk_to.Name = "msk_to"
        Me.msk_to.Size = New System.Drawing.Size(101, 23)
        Me.msk_to.TabIndex = 3
        '
        'msk_from
        '
        Me.msk_from.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msk_from.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.msk_from.Location = New System.Drawing.Point(181, 142)
        Me.msk_from.Name = "msk_from"
        Me.msk_from.Size = New System.Drawing.Size(101, 23)
        Me.msk_from.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(285, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "To "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(92, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Date From :"
        '
        'txt_PONO
        '
        Me.txt_PONO.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PONO.Location = New System.Drawing.Point(181, 115)
        Me.txt_PONO.Name = "txt_PONO"
        Me.txt_PONO.Size = New System.Drawing.Size(130, 23)
        Me.txt_PONO.TabIndex = 1
        '
        'txt_partycode
        '
        Me.txt_partycode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_partycode.Location = New System.Drawing.Point(181, 89)
        Me.txt_partycode.Name = "txt_partycode"
        Me.txt_partycode.Size = New System.Drawing.Size(293, 23)
        Me.txt_partycode.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(102, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Order No :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(88, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Party Code :"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(557, 47)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Sale Order's Report"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_exit
        '
        Me.cmd_exit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_exit.Location = New System.Drawing.Point(301, 224)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(102, 26)
        Me.cmd_exit.TabIndex = 5
        Me.cmd_exit.Text = "&Exit"
        Me.cmd_exit.UseVisualStyleBackColor = True
        '
        'cmd_show
        '
        Me.cmd_show.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_show.Location = New System.Drawing.Point(172, 225)
        Me.cmd_show.Name = "cmd_show"
        Me.cmd_show.Size = New System.Drawing.Size(106, 25)
        Me.cmd_show.TabIndex = 4
        Me.cmd_show.Text = "&Show"
        Me.cmd_show.UseVisualStyleBackColor = True
        '
        'frame_invoice
        '
        Me.frame_invoice.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.frame_invoice.Controls.Add(Me.Label10)
        Me.frame_invoice.Controls.Add(Me.lbl_dateto)
        Me.frame_invoice.Controls.Add(Me.lbl_datefrom)
        Me.frame_invoice.Controls.Add(Me.Label9)
        Me.frame_invoice.Controls.Add(Me.Label8)
        Me.frame_invoice.Controls.Add(Me.Label7)
        Me.frame_invoice.Controls.Add(Me.lbl_partycode)
        Me.frame_invoice.Controls.Add(Me.cmd_Close)
        Me.frame_invoice.Controls.Add(Me.cmd_print)
        Me.frame_invoice.Controls.Add(Me.cmd_back)
        Me.frame_invoice.Controls.Add(Me.Grid1)
        Me.frame_invoice.Location = New System.Drawing.Point(1, 0)
        Me.frame_invoice.Name = "frame_invoice"
        Me.frame_invoice.Size = New System.Drawing.Size(982, 577)
        Me.frame_invoice.TabIndex = 1
        Me.frame_invoice.TabStop = False
        Me.frame_invoice.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(324, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(312, 21)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Sale Order Summary (Party Wise)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_dateto
        '
        Me.lbl_dateto.BackColor = System.Drawing.Color.Transparent
        Me.lbl_dateto.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dateto.Location = New System.Drawing.Point(515, 36)
        Me.lbl_dateto.Name = "lbl_dateto"
        Me.lbl_dateto.Size = New System.Drawing.Size(77, 16)
        Me.lbl_dateto.TabIndex = 10
        '
        'lbl_datefrom
        '
        Me.lbl_datefrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl_datefrom.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_datefrom.Location = New System.Drawing.Point(415, 36)
        Me.lbl_datefrom.Name = "lbl_datefrom"
        Me.lbl_datefrom.Size = New System.Drawing.Size(72, 16)
        Me.lbl_datefrom.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 20)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Party Code :"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(490, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 14)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "To "
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(370, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "From :"
        '
        'lbl_partycode
        '
        Me.lbl_partycode.BackColor = System.Drawing.Color.White
        Me.lbl_partycode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_partycode.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_partycode.Location = New System.Drawing.Point(106, 55)
        Me.lbl_partycode.Name = "lbl_partycode"
        Me.lbl_partycode.Size = New System.Drawing.Size(347, 20)
        Me.lbl_partycode.TabIndex = 5
        '
        'cmd_Close
        '
        Me.cmd_Close.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Close.Location = New System.Drawing.Point(574, 543)
        Me.cmd_Close.Name = "cmd_Close"
        Me.cmd_Close.Size = New System.Drawing.Size(80, 27)
        Me.cmd_Close.TabIndex = 3
        Me.cmd_Close.Text = "&Exit"
        Me.cmd_Close.UseVisualStyleBackColor = True
        '
        'cmd_print
        '
        Me.cmd_print.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_print.Location = New System.Drawing.Point(468, 543)
        Me.cmd_print.Name = "cmd_print"
        Me.cmd_print.Size = New System.Drawing.Size(80, 27)
        Me.cmd_print.TabIndex = 2
        Me.cmd_print.Text = "&Print"
        Me.cmd_print.UseVisualStyleBackColor = True
        '
        'cmd_back
        '
        Me.cmd_back.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_back.Location = New System.Drawing.Point(362, 543)
        Me.cmd_back.Name = "cmd_back"
        Me.cmd_back.Size = New System.Drawing.Size(80, 27)
        Me.cmd_back.TabIndex = 1
        Me.cmd_back.Text = "&Back"
        Me.cmd_back.UseVisualStyleBackColor = True
        '
        'Grid1
        '
        Me.Grid1.Location = New System.Drawing.Point(5, 75)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.OcxState = CType(resources.GetObject("Grid1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Grid1.Size = New System.Drawing.Size(971, 453)
        Me.Grid1.TabIndex = 0
        '
        'PrintTextControl
        '
        Me.PrintTextControl.DocumentName = "Demo Text Print"
        '
        'PrintGraphicControl
        '
        Me.PrintGraphicControl.DocumentName = "Demo Graphic Print"
        '
        'PrintWin
        '
        Me.PrintWin.UseEXDialog = True
        '
        'FontPick
        '
        Me.FontPick.ShowColor = True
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
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.S_No, Me.Item_Code, Me.item_name, Me.Quantity, Me.Rate, Me.Amount})
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListView1.Location = New System.Drawing.Point(126, 164)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(732, 264)
        Me.ListView1.TabIndex = 8
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Visible = False
        '
        'S_No
        '
        Me.S_No.Text = "S No"
        Me.S_No.Width = 80
        '
        'Item_Code
        '
        Me.Item_Code.Text = "Item Code"
        Me.Item_Code.Width = 225
        '
        'item_name
        '
        Me.item_name.Text = "Item Name"
        Me.item_name.Width = 120
        '
        'Quantity
        '
        Me.Quantity.Text = "Quantity"
        Me.Quantity.Width = 92
        '
        'Rate
        '
        Me.Rate.Text = "Rate"
        Me.Rate.Width = 106
        '
        'Amount
        '
        Me.Amount.Text = "Amount"
        '
        'Rpt_Invoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(985, 593)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.frame_invoice)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Rpt_Invoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sale Order Summary (Party Wise)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.frame_invoice.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
    Friend WithEvents cmd_show As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_PONO As System.Windows.Forms.TextBox
    Friend WithEvents txt_partycode As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents frame_invoice As System.Windows.Forms.GroupBox
    Friend WithEvents Grid1 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents cmd_print As System.Windows.Forms.Button
    Friend WithEvents cmd_back As System.Windows.Forms.Button
    Friend WithEvents cmd_Close As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_partycode As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_dateto As System.Windows.Forms.Label
    Friend WithEvents lbl_datefrom As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents msk_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents msk_to As System.Windows.Forms.DateTimePicker
    Friend WithEvents PrintTextControl As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintGraphicControl As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintWin As System.Windows.Forms.PrintDialog
    Friend WithEvents GetGraphic As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SetupPage As System.Windows.Forms.PageSetupDialog
    Friend WithEvents FontPick As System.Windows.Forms.FontDialog
    Friend WithEvents PreviewPrint As System.Windows.Forms.PrintPreviewDialog
    Private WithEvents ListView1 As System.Windows.Forms.ListView
    Private WithEvents S_No As System.Windows.Forms.ColumnHeader
    Private WithEvents Item_Code As System.Windows.Forms.ColumnHeader
    Private WithEvents item_name As System.Windows.Forms.ColumnHeader
    Private WithEvents Quantity As System.Windows.Forms.ColumnHeader
    Private WithEvents Rate As System.Windows.Forms.ColumnHeader
    Friend WithEvents Amount As System.Windows.Forms.ColumnHeader
End Class
