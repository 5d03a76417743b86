<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Category_creation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Category_creation))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TXT_DESCRIPTION = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.LBL_sNO = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TXT_CATEGORY = New System.Windows.Forms.TextBox
        Me.LBL_ITEM = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.cmd_delete = New System.Windows.Forms.Button
        Me.cmd_update = New System.Windows.Forms.Button
        Me.Cmd_Cancel = New System.Windows.Forms.Button
        Me.CMD_Save = New System.Windows.Forms.Button
        Me.CMd_add = New System.Windows.Forms.Button
        Me.lbl_item_creation = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CMD_BACK = New System.Windows.Forms.Button
        Me.LBL_MESSAGE = New System.Windows.Forms.Label
        Me.Grid1 = New AxMSFlexGridLib.AxMSFlexGrid
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TXT_DESCRIPTION)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LBL_sNO)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TXT_CATEGORY)
        Me.Panel1.Controls.Add(Me.LBL_ITEM)
        Me.Panel1.Location = New System.Drawing.Point(-1, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(564, 230)
        Me.Panel1.TabIndex = 0
        '
        'TXT_DESCRIPTION
        '
        Me.TXT_DESCRIPTION.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_DESCRIPTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DESCRIPTION.Location = New System.Drawing.Point(192, 117)
        Me.TXT_DESCRIPTION.MaxLength = 100
        Me.TXT_DESCRIPTION.Name = "TXT_DESCRIPTION"
        Me.TXT_DESCRIPTION.Size = New System.Drawing.Size(268, 22)
        Me.TXT_DESCRIPTION.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(98, 121)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 14)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Description :"
        '
        'LBL_sNO
        '
        Me.LBL_sNO.BackColor = System.Drawing.Color.White
        Me.LBL_sNO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL_sNO.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_sNO.Location = New System.Drawing.Point(192, 73)
        Me.LBL_sNO.Name = "LBL_sNO"
        Me.LBL_sNO.Size = New System.Drawing.Size(84, 22)
        Me.LBL_sNO.TabIndex = 2
        Me.LBL_sNO.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(141, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "S No :"
        Me.Label1.Visible = False
        '
        'TXT_CATEGORY
        '
        Me.TXT_CATEGORY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_CATEGORY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CATEGORY.Location = New System.Drawing.Point(192, 95)
        Me.TXT_CATEGORY.MaxLength = 20
        Me.TXT_CATEGORY.Name = "TXT_CATEGORY"
        Me.TXT_CATEGORY.Size = New System.Drawing.Size(162, 22)
        Me.TXT_CATEGORY.TabIndex = 0
        '
        'LBL_ITEM
        '
        Me.LBL_ITEM.AutoSize = True
        Me.LBL_ITEM.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_ITEM.Location = New System.Drawing.Point(72, 99)
        Me.LBL_ITEM.Name = "LBL_ITEM"
        Me.LBL_ITEM.Size = New System.Drawing.Size(118, 14)
        Me.LBL_ITEM.TabIndex = 0
        Me.LBL_ITEM.Text = "Category Name :"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmd_exit)
        Me.Panel2.Controls.Add(Me.cmd_delete)
        Me.Panel2.Controls.Add(Me.cmd_update)
        Me.Panel2.Controls.Add(Me.Cmd_Cancel)
        Me.Panel2.Controls.Add(Me.CMD_Save)
        Me.Panel2.Controls.Add(Me.CMd_add)
        Me.Panel2.Location = New System.Drawing.Point(-2, 266)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(565, 49)
        Me.Panel2.TabIndex = 1
        '
        'cmd_exit
        '
        Me.cmd_exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_exit.Location = New System.Drawing.Point(466, 11)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(74, 27)
        Me.cmd_exit.TabIndex = 8
        Me.cmd_exit.Text = "&Exit"
        Me.cmd_exit.UseVisualStyleBackColor = True
        '
        'cmd_delete
        '
        Me.cmd_delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_delete.Location = New System.Drawing.Point(373, 12)
        Me.cmd_delete.Name = "cmd_delete"
        Me.cmd_delete.Size = New System.Drawing.Size(74, 27)
        Me.cmd_delete.TabIndex = 6
        Me.cmd_delete.Text = "&Delete"
        Me.cmd_delete.UseVisualStyleBackColor = True
        '
        'cmd_update
        '
        Me.cmd_update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_update.Location = New System.Drawing.Point(283, 12)
        Me.cmd_update.Name = "cmd_update"
        Me.cmd_update.Size = New System.Drawing.Size(74, 27)
        Me.cmd_update.TabIndex = 5
        Me.cmd_update.Text = "&Update"
        Me.cmd_update.UseVisualStyleBackColor = True
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Cancel.Location = New System.Drawing.Point(193, 12)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.Size = New System.Drawing.Size(74, 27)
        Me.Cmd_Cancel.TabIndex = 4
        Me.Cmd_Cancel.Text = "&Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        '
        'CMD_Save
        '
        Me.CMD_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Save.Location = New System.Drawing.Point(103, 12)
        Me.CMD_Save.Name = "CMD_Save"
        Me.CMD_Save.Size = New System.Drawing.Size(74, 27)
        Me.CMD_Save.TabIndex = 2
        Me.CMD_Save.Text = "&Save"
        Me.CMD_Save.UseVisualStyleBackColor = True
        '
        'CMd_add
        '
        Me.CMd_add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMd_add.Location = New System.Drawing.Point(13, 12)
        Me.CMd_add.Name = "CMd_add"
        Me.CMd_add.Size = New System.Drawing.Size(74, 27)
        Me.CMd_add.TabIndex = 3
        Me.CMd_add.Text = "&Add"
        Me.CMd_add.UseVisualStyleBackColor = True
        '
        'lbl_item_creation
        '
        Me.lbl_item_creation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_item_creation.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_item_creation.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_item_creation.Location = New System.Drawing.Point(-1, -2)
        Me.lbl_item_creation.Name = "lbl_item_creation"
        Me.lbl_item_creation.Size = New System.Drawing.Size(563, 39)
        Me.lbl_item_creation.TabIndex = 2
        Me.lbl_item_creation.Text = "Category Creation"
        Me.lbl_item_creation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.CMD_BACK)
        Me.GroupBox1.Controls.Add(Me.LBL_MESSAGE)
        Me.GroupBox1.Controls.Add(Me.Grid1)
        Me.GroupBox1.Location = New System.Drawing.Point(545, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(562, 267)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'CMD_BACK
        '
        Me.CMD_BACK.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_BACK.Location = New System.Drawing.Point(468, 240)
        Me.CMD_BACK.Name = "CMD_BACK"
        Me.CMD_BACK.Size = New System.Drawing.Size(83, 23)
        Me.CMD_BACK.TabIndex = 3
        Me.CMD_BACK.Text = "Back"
        Me.CMD_BACK.UseVisualStyleBackColor = True
        '
        'LBL_MESSAGE
        '
        Me.LBL_MESSAGE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_MESSAGE.ForeColor = System.Drawing.Color.Black
        Me.LBL_MESSAGE.Location = New System.Drawing.Point(8, 244)
        Me.LBL_MESSAGE.Name = "LBL_MESSAGE"
        Me.LBL_MESSAGE.Size = New System.Drawing.Size(252, 13)
        Me.LBL_MESSAGE.TabIndex = 2
        Me.LBL_MESSAGE.Text = "Press Enter or DBL Click for Selection"
        '
        'Grid1
        '
        Me.Grid1.Location = New System.Drawing.Point(7, 9)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.OcxState = CType(resources.GetObject("Grid1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Grid1.Size = New System.Drawing.Size(547, 230)
        Me.Grid1.TabIndex = 0
        '
        'Frm_Category_creation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 313)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbl_item_creation)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Category_creation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Category Creation"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_item_creation As System.Windows.Forms.Label
    Friend WithEvents LBL_ITEM As System.Windows.Forms.Label
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
    Friend WithEvents cmd_delete As System.Windows.Forms.Button
    Friend WithEvents cmd_update As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents CMD_Save As System.Windows.Forms.Button
    Friend WithEvents CMd_add As System.Windows.Forms.Button
    Friend WithEvents TXT_CATEGORY As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LBL_sNO As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid1 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents LBL_MESSAGE As System.Windows.Forms.Label
    Friend WithEvents TXT_DESCRIPTION As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CMD_BACK As System.Windows.Forms.Button
End Class
