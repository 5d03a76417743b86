<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPT_STOCK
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RPT_STOCK))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmd_back = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmd_close = New System.Windows.Forms.Button
        Me.cmd_print = New System.Windows.Forms.Button
        Me.Grid1 = New AxMSFlexGridLib.AxMSFlexGrid
        Me.cmd_show = New System.Windows.Forms.Button
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk_selectall = New System.Windows.Forms.CheckBox
        Me.chk_item = New System.Windows.Forms.CheckedListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.FontPick = New System.Windows.Forms.FontDialog
        Me.PrintTextControl = New System.Drawing.Printing.PrintDocument
        Me.SetupPage = New System.Windows.Forms.PageSetupDialog
        Me.GetGraphic = New System.Windows.Forms.OpenFileDialog
        Me.PrintWin = New System.Windows.Forms.PrintDialog
        Me.PrintGraphicControl = New System.Drawing.Printing.PrintDocument
        Me.PreviewPrint = New System.Windows.Forms.PrintPreviewDialog
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.S_No = New System.Windows.Forms.ColumnHeader
        Me.Item_Code = New System.Windows.Forms.ColumnHeader
        Me.item_name = New System.Windows.Forms.ColumnHeader
        Me.Quantity = New System.Windows.Forms.ColumnHeader
        Me.Rate = New System.Windows.Forms.ColumnHeader
        Me.Amount = New System.Windows.Forms.ColumnHeader
        Me.GroupBox2.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.cmd_back)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cmd_close)
        Me.GroupBox2.Controls.Add(Me.cmd_print)
        Me.GroupBox2.Controls.Add(Me.Grid1)
        Me.GroupBox2.Location = New System.Drawing.Point(274, -2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(901, 559)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'cmd_back
        '
        Me.cmd_back.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_back.Location = New System.Drawing.Point(294, 512)
        Me.cmd_back.Name = "cmd_back"
        Me.cmd_back.Size = New System.Drawing.Size(90, 26)
        Me.cmd_back.TabIndex = 5
        Me.cmd_back.Text = "&Back"
        Me.cmd_back.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(-2, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(899, 38)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Items Report"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_close
        '
        Me.cmd_close.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_close.Location = New System.Drawing.Point(488, 512)
        Me.cmd_close.Name = "cmd_close"
        Me.cmd_close.Size = New System.Drawing.Size(90, 26)
        Me.cmd_close.TabIndex = 4
        Me.cmd_close.Text = "&Exit"
        Me.cmd_close.UseVisualStyleBackColor = True
        '
        'cmd_print
        '
        Me.cmd_print.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_print.Location = New System.Drawing.Point(392, 512)
        Me.cmd_print.Name = "cmd_print"
        Me.cmd_print.Size = New System.Drawing.Size(90, 26)
        Me.cmd_print.TabIndex = 3
        Me.cmd_print.Text = "&Print"
        Me.cmd_print.UseVisualStyleBackColor = True
        '
        'Grid1
        '
        Me.Grid1.Location = New System.Drawing.Point(13, 50)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.OcxState = CType(resources.GetObject("Grid1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Grid1.Size = New System.Drawing.Size(876, 449)
        Me.Grid1.TabIndex = 0
        '
        'cmd_show
        '
        Me.cmd_show.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_show.Location = New System.Drawing.Point(87, 372)
        Me.cmd_show.Name = "cmd_show"
        Me.cmd_show.Size = New System.Drawing.Size(91, 25)
        Me.cmd_show.TabIndex = 2
        Me.cmd_show.Text = "&Show"
        Me.cmd_show.UseVisualStyleBackColor = True
        '
        'cmd_exit
        '
        Me.cmd_exit.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_exit.Location = New System.Drawing.Point(182, 370)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(87, 27)
        Me.cmd_exit.TabIndex = 3
        Me.cmd_exit.Text = "&Exit"
        Me.cmd_exit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(365, 29)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Items Report"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.chk_selectall)
        Me.GroupBox1.Controls.Add(Me.chk_item)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmd_exit)
        Me.GroupBox1.Controls.Add(Me.cmd_show)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(258, 75)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 406)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'chk_selectall
        '
        Me.chk_selectall.AutoSize = True
        Me.chk_selectall.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_selectall.Location = New System.Drawing.Point(19, 335)
        Me.chk_selectall.Name = "chk_selectall"
        Me.chk_selectall.Size = New System.Drawing.Size(123, 18)
        Me.chk_selectall.TabIndex = 1
        Me.chk_selectall.Text = "Se&lect/Unselect"
        Me.chk_selectall.UseVisualStyleBackColor = True
        '
        'chk_item
        '
        Me.chk_item.CheckOnClick = True
        Me.chk_item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_item.FormattingEnabled = True
        Me.chk_item.Items.AddRange(New Object() {"S No", "Item Code", "Item Name", "Color", "Shade", "Category", "Price", "Currency", "Item Serial No", "Remark"})
        Me.chk_item.Location = New System.Drawing.Point(16, 73)
        Me.chk_item.Name = "chk_item"
        Me.chk_item.Size = New System.Drawing.Size(339, 259)
        Me.chk_item.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(339, 21)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Select Your  Fields"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FontPick
        '
        Me.FontPick.ShowColor = True
        '
        'PrintTextControl
        '
        Me.PrintTextControl.DocumentName = "Demo Text Print"
        '
        'PrintWin
        '
        Me.PrintWin.UseEXDialog = True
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
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.S_No, Me.Item_Code, Me.item_name, Me.Quantity, Me.Rate, Me.Amount})
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListView1.Location = New System.Drawing.Point(597, 148)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(732, 264)
        Me.ListView1.TabIndex = 7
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
        'RPT_STOCK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 560)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "RPT_STOCK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Items Report"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid1 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmd_close As System.Windows.Forms.Button
    Friend WithEvents cmd_print As System.Windows.Forms.Button
    Friend WithEvents cmd_show As System.Windows.Forms.Button
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk_item As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmd_back As System.Windows.Forms.Button
    Friend WithEvents chk_selectall As System.Windows.Forms.CheckBox
    Friend WithEvents FontPick As System.Windows.Forms.FontDialog
    Friend WithEvents PrintTextControl As System.Drawing.Printing.PrintDocument
    Friend WithEvents SetupPage As System.Windows.Forms.PageSetupDialog
    Friend WithEvents GetGraphic As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintWin As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintGraphicControl As System.Drawing.Printing.PrintDocument
    Friend WithEvents PreviewPrint As System.Windows.Forms.PrintPreviewDialog
    Private WithEvents ListView1 As System.Windows.Forms.ListView
    Private WithEvents S_No As System.Windows.Forms.ColumnHeader
    Private WithEvents Item_Code As System.Windows.Forms.ColumnHeader
    Private WithEvents item_name As System.Windows.Forms.ColumnHeader
    Private WithEvents Quantity As System.Windows.Forms.ColumnHeader
    Private WithEvents Rate As System.Windows.Forms.ColumnHeader
    Friend WithEvents Amount As System.Windows.Forms.ColumnHeader
End Class
