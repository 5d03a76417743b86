<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_restoreR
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_restoreR))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dir2 = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.Dir1 = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.File1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.lbl_sno = New System.Windows.Forms.Label
        Me.lbl_destination = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl_source = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.DriveListBox2 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.DriveListBox1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_folder = New System.Windows.Forms.Label
        Me.lbl_Drive = New System.Windows.Forms.Label
        Me.LBL_Backup = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.cmd_backup = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.dir2)
        Me.GroupBox1.Controls.Add(Me.Dir1)
        Me.GroupBox1.Controls.Add(Me.File1)
        Me.GroupBox1.Controls.Add(Me.lbl_sno)
        Me.GroupBox1.Controls.Add(Me.lbl_destination)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbl_source)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DriveListBox2)
        Me.GroupBox1.Controls.Add(Me.DriveListBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lbl_folder)
        Me.GroupBox1.Controls.Add(Me.lbl_Drive)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(744, 377)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'dir2
        '
        Me.dir2.BackColor = System.Drawing.Color.White
        Me.dir2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dir2.Cursor = System.Windows.Forms.Cursors.Default
        Me.dir2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dir2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dir2.FormattingEnabled = True
        Me.dir2.IntegralHeight = False
        Me.dir2.Location = New System.Drawing.Point(480, 89)
        Me.dir2.Name = "dir2"
        Me.dir2.Size = New System.Drawing.Size(226, 249)
        Me.dir2.TabIndex = 17
        '
        'Dir1
        '
        Me.Dir1.BackColor = System.Drawing.Color.White
        Me.Dir1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dir1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dir1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dir1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Dir1.FormattingEnabled = True
        Me.Dir1.IntegralHeight = False
        Me.Dir1.Location = New System.Drawing.Point(38, 89)
        Me.Dir1.Name = "Dir1"
        Me.Dir1.Size = New System.Drawing.Size(215, 249)
        Me.Dir1.TabIndex = 6
        '
        'File1
        '
        Me.File1.BackColor = System.Drawing.SystemColors.Window
        Me.File1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.File1.Cursor = System.Windows.Forms.Cursors.Default
        Me.File1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.File1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.File1.FormattingEnabled = True
        Me.File1.Location = New System.Drawing.Point(253, 89)
        Me.File1.Name = "File1"
        Me.File1.Pattern = "*.BIN"
        Me.File1.Size = New System.Drawing.Size(227, 249)
        Me.File1.TabIndex = 16
        '
        'lbl_sno
        '
        Me.lbl_sno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_sno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_sno.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sno.Location = New System.Drawing.Point(616, 6)
        Me.lbl_sno.Name = "lbl_sno"
        Me.lbl_sno.Size = New System.Drawing.Size(90, 18)
        Me.lbl_sno.TabIndex = 32
        Me.lbl_sno.Visible = False
        '
        'lbl_destination
        '
        Me.lbl_destination.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_destination.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_destination.Location = New System.Drawing.Point(563, 338)
        Me.lbl_destination.Name = "lbl_destination"
        Me.lbl_destination.Size = New System.Drawing.Size(140, 13)
        Me.lbl_destination.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(479, 338)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 15)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Destination"
        '
        'lbl_source
        '
        Me.lbl_source.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_source.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_source.Location = New System.Drawing.Point(92, 338)
        Me.lbl_source.Name = "lbl_source"
        Me.lbl_source.Size = New System.Drawing.Size(253, 37)
        Me.lbl_source.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(38, 338)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 17)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Source ..."
        '
        'DriveListBox2
        '
        Me.DriveListBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DriveListBox2.FormattingEnabled = True
        Me.DriveListBox2.Location = New System.Drawing.Point(479, 43)
        Me.DriveListBox2.Name = "DriveListBox2"
        Me.DriveListBox2.Size = New System.Drawing.Size(121, 23)
        Me.DriveListBox2.TabIndex = 27
        '
        'DriveListBox1
        '
        Me.DriveListBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DriveListBox1.FormattingEnabled = True
        Me.DriveListBox1.Location = New System.Drawing.Point(38, 43)
        Me.DriveListBox1.Name = "DriveListBox1"
        Me.DriveListBox1.Size = New System.Drawing.Size(118, 23)
        Me.DriveListBox1.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(253, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(227, 23)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Choose Files"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(480, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(226, 23)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Choose Folder"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(479, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 18)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Choose Drive"
        '
        'lbl_folder
        '
        Me.lbl_folder.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_folder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_folder.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_folder.Location = New System.Drawing.Point(38, 66)
        Me.lbl_folder.Name = "lbl_folder"
        Me.lbl_folder.Size = New System.Drawing.Size(215, 23)
        Me.lbl_folder.TabIndex = 22
        Me.lbl_folder.Text = "Choose Folder"
        Me.lbl_folder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Drive
        '
        Me.lbl_Drive.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Drive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Drive.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Drive.Location = New System.Drawing.Point(38, 25)
        Me.lbl_Drive.Name = "lbl_Drive"
        Me.lbl_Drive.Size = New System.Drawing.Size(90, 18)
        Me.lbl_Drive.TabIndex = 21
        Me.lbl_Drive.Text = "Choose Drive"
        '
        'LBL_Backup
        '
        Me.LBL_Backup.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.LBL_Backup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL_Backup.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Backup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LBL_Backup.Location = New System.Drawing.Point(0, 0)
        Me.LBL_Backup.Name = "LBL_Backup"
        Me.LBL_Backup.Size = New System.Drawing.Size(746, 43)
        Me.LBL_Backup.TabIndex = 1
        Me.LBL_Backup.Text = "Restore Archive"
        Me.LBL_Backup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.GroupBox2.Controls.Add(Me.cmd_exit)
        Me.GroupBox2.Controls.Add(Me.cmd_backup)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 416)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(745, 48)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'cmd_exit
        '
        Me.cmd_exit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_exit.Location = New System.Drawing.Point(363, 11)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(89, 26)
        Me.cmd_exit.TabIndex = 3
        Me.cmd_exit.Text = "&Exit"
        Me.cmd_exit.UseVisualStyleBackColor = True
        '
        'cmd_backup
        '
        Me.cmd_backup.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_backup.Location = New System.Drawing.Point(264, 11)
        Me.cmd_backup.Name = "cmd_backup"
        Me.cmd_backup.Size = New System.Drawing.Size(87, 26)
        Me.cmd_backup.TabIndex = 2
        Me.cmd_backup.Text = "&Restore"
        Me.cmd_backup.UseVisualStyleBackColor = True
        '
        'Frm_restoreR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ClientSize = New System.Drawing.Size(746, 462)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LBL_Backup)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_restoreR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Restore Archive"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Dir1 As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
    Public WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Drive1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Public WithEvents drive2 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Public WithEvents dir2 As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
    Friend WithEvents lbl_folder As System.Windows.Forms.Label
    Friend WithEvents lbl_Drive As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DriveListBox2 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Friend WithEvents DriveListBox1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Protected WithEvents LBL_Backup As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
    Friend WithEvents cmd_backup As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_destination As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_source As System.Windows.Forms.Label
    Friend WithEvents lbl_sno As System.Windows.Forms.Label
End Class
