<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Group_Creation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Group_Creation))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LBL_sNO = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TXT_Group_NAME = New System.Windows.Forms.TextBox
        Me.LBL_ITEM = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.cmd_print = New System.Windows.Forms.Button
        Me.cmd_delete = New System.Windows.Forms.Button
        Me.cmd_update = New System.Windows.Forms.Button
        Me.Cmd_Cancel = New System.Windows.Forms.Button
        Me.CMD_Save = New System.Windows.Forms.Button
        Me.CMd_add = New System.Windows.Forms.Button
        Me.lbl_item_creation = New System.Windows.Forms.Label
        Me.frame2 = New System.Windows.Forms.GroupBox
        Me.LBL_MESSAGE = New System.Windows.Forms.Label
        Me.Grid1 = New AxMSFlexGridLib.AxMSFlexGrid
        Me.Button2 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.frame2.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.LBL_sNO)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TXT_Group_NAME)
        Me.Panel1.Controls.Add(Me.LBL_ITEM)
        Me.Panel1.Location = New System.Drawing.Point(-1, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(551, 219)
        Me.Panel1.TabIndex = 0
        '
        'LBL_sNO
        '
        Me.LBL_sNO.BackColor = System.Drawing.Color.White
        Me.LBL_sNO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL_sNO.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_sNO.Location = New System.Drawing.Point(173, 66)
        Me.LBL_sNO.Name = "LBL_sNO"
        Me.LBL_sNO.Size = New System.Drawing.Size(39, 22)
        Me.LBL_sNO.TabIndex = 2
        Me.LBL_sNO.Text = "1"
        Me.LBL_sNO.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(122, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "S No :"
        Me.Label1.Visible = False
        '
        'TXT_Group_NAME
        '
        Me.TXT_Group_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_Group_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Group_NAME.Location = New System.Drawing.Point(173, 89)
        Me.TXT_Group_NAME.MaxLength = 30
        Me.TXT_Group_NAME.Name = "TXT_Group_NAME"
        Me.TXT_Group_NAME.Size = New System.Drawing.Size(268, 22)
        Me.TXT_Group_NAME.TabIndex = 0
        '
        'LBL_ITEM
        '
        Me.LBL_ITEM.AutoSize = True
        Me.LBL_ITEM.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_ITEM.Location = New System.Drawing.Point(71, 93)
        Me.LBL_ITEM.Name = "LBL_ITEM"
        Me.LBL_ITEM.Size = New System.Drawing.Size(98, 14)
        Me.LBL_ITEM.TabIndex = 0
        Me.LBL_ITEM.Text = "Group Name :"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmd_exit)
        Me.Panel2.Controls.Add(Me.cmd_print)
        Me.Panel2.Controls.Add(Me.cmd_delete)
        Me.Panel2.Controls.Add(Me.cmd_update)
        Me.Panel2.Controls.Add(Me.Cmd_Cancel)
        Me.Panel2.Controls.Add(Me.CMD_Save)
        Me.Panel2.Controls.Add(Me.CMd_add)
        Me.Panel2.Location = New System.Drawing.Point(-2, 256)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(551, 45)
        Me.Panel2.TabIndex = 1
        '
        'cmd_exit
        '
        Me.cmd_exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_exit.Location = New System.Drawing.Point(461, 11)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(76, 27)
        Me.cmd_exit.TabIndex = 18
        Me.cmd_exit.Text = "&Exit"
        Me.cmd_exit.UseVisualStyleBackColor = True
        '
        'cmd_print
        '
        Me.cmd_print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_print.Location = New System.Drawing.Point(462, 11)
        Me.cmd_print.Name = "cmd_print"
        Me.cmd_print.Size = New System.Drawing.Size(76, 27)
        Me.cmd_print.TabIndex = 17
        Me.cmd_print.Text = "&Print"
        Me.cmd_print.UseVisualStyleBackColor = True
        Me.cmd_print.Visible = False
        '
        'cmd_delete
        '
        Me.cmd_delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_delete.Location = New System.Drawing.Point(371, 11)
        Me.cmd_delete.Name = "cmd_delete"
        Me.cmd_delete.Size = New System.Drawing.Size(76, 27)
        Me.cmd_delete.TabIndex = 16
        Me.cmd_delete.Text = "&Delete"
        Me.cmd_delete.UseVisualStyleBackColor = True
        '
        'cmd_update
        '
        Me.cmd_update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_update.Location = New System.Drawing.Point(281, 11)
        Me.cmd_update.Name = "cmd_update"
        Me.cmd_update.Size = New System.Drawing.Size(76, 27)
        Me.cmd_update.TabIndex = 15
        Me.cmd_update.Text = "&Update"
        Me.cmd_update.UseVisualStyleBackColor = True
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Cancel.Location = New System.Drawing.Point(191, 11)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.Size = New System.Drawing.Size(76, 27)
        Me.Cmd_Cancel.TabIndex = 14
        Me.Cmd_Cancel.Text = "&Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        '
        'CMD_Save
        '
        Me.CMD_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Save.Location = New System.Drawing.Point(101, 11)
        Me.CMD_Save.Name = "CMD_Save"
        Me.CMD_Save.Size = New System.Drawing.Size(76, 27)
        Me.CMD_Save.TabIndex = 12
        Me.CMD_Save.Text = "&Save"
        Me.CMD_Save.UseVisualStyleBackColor = True
        '
        'CMd_add
        '
        Me.CMd_add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMd_add.Location = New System.Drawing.Point(11, 11)
        Me.CMd_add.Name = "CMd_add"
        Me.CMd_add.Size = New System.Drawing.Size(76, 27)
        Me.CMd_add.TabIndex = 13
        Me.CMd_add.Text = "&Add"
        Me.CMd_add.UseVisualStyleBackColor = True
        '
        'lbl_item_creation
        '
        Me.lbl_item_creation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_item_creation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_item_creation.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_item_creation.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_item_creation.Location = New System.Drawing.Point(-1, -4)
        Me.lbl_item_creation.Name = "lbl_item_creation"
        Me.lbl_item_creation.Size = New System.Drawing.Size(552, 41)
        Me.lbl_item_creation.TabIndex = 2
        Me.lbl_item_creation.Text = "Group Creation"
        Me.lbl_item_creation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frame2
        '
        Me.frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.frame2.Controls.Add(Me.LBL_MESSAGE)
        Me.frame2.Controls.Add(Me.Grid1)
        Me.frame2.Controls.Add(Me.Button2)
        Me.frame2.Location = New System.Drawing.Point(3, 13)
        Me.frame2.Name = "frame2"
        Me.frame2.Size = New System.Drawing.Size(549, 249)
        Me.frame2.TabIndex = 4
        Me.frame2.TabStop = False
        Me.frame2.Visible = False
        '
        'LBL_MESSAGE
        '
        Me.LBL_MESSAGE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_MESSAGE.Location = New System.Drawing.Point(2, 217)
        Me.LBL_MESSAGE.Name = "LBL_MESSAGE"
        Me.LBL_MESSAGE.Size = New System.Drawing.Size(252, 14)
        Me.LBL_MESSAGE.TabIndex = 4
        Me.LBL_MESSAGE.Text = "Press Enter or DBL Click for Selection"
        '
        'Grid1
        '
        Me.Grid1.Location = New System.Drawing.Point(2, 2)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.OcxState = CType(resources.GetObject("Grid1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Grid1.Size = New System.Drawing.Size(542, 214)
        Me.Grid1.TabIndex = 3
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(465, 215)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 26)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "&Back"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Frm_Group_Creation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 301)
        Me.Controls.Add(Me.frame2)
        Me.Controls.Add(Me.lbl_item_creation)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Group_Creation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Group Creation"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.frame2.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_item_creation As System.Windows.Forms.Label
    Friend WithEvents LBL_ITEM As System.Windows.Forms.Label
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
    Friend WithEvents cmd_print As System.Windows.Forms.Button
    Friend WithEvents cmd_delete As System.Windows.Forms.Button
    Friend WithEvents cmd_update As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents CMD_Save As System.Windows.Forms.Button
    Friend WithEvents CMd_add As System.Windows.Forms.Button
    Friend WithEvents TXT_Group_NAME As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LBL_sNO As System.Windows.Forms.Label
    Friend WithEvents frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Grid1 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents LBL_MESSAGE As System.Windows.Forms.Label
End Class
