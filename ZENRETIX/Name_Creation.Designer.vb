<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Name_Creation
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
        Me.TXT_NAME = New System.Windows.Forms.TextBox
        Me.LST_NAMES = New System.Windows.Forms.ListBox
        Me.CMD_Save = New System.Windows.Forms.Button
        Me.cmd_delete = New System.Windows.Forms.Button
        Me.cmd_exit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 0
        '
        'TXT_NAME
        '
        Me.TXT_NAME.Location = New System.Drawing.Point(88, 12)
        Me.TXT_NAME.Name = "TXT_NAME"
        Me.TXT_NAME.Size = New System.Drawing.Size(220, 20)
        Me.TXT_NAME.TabIndex = 0
        '
        'LST_NAMES
        '
        Me.LST_NAMES.Location = New System.Drawing.Point(12, 44)
        Me.LST_NAMES.Name = "LST_NAMES"
        Me.LST_NAMES.Size = New System.Drawing.Size(296, 200)
        Me.LST_NAMES.TabIndex = 4
        '
        'CMD_Save
        '
        Me.CMD_Save.Location = New System.Drawing.Point(12, 254)
        Me.CMD_Save.Name = "CMD_Save"
        Me.CMD_Save.Size = New System.Drawing.Size(90, 28)
        Me.CMD_Save.TabIndex = 1
        Me.CMD_Save.Text = "&Save"
        '
        'cmd_delete
        '
        Me.cmd_delete.Location = New System.Drawing.Point(115, 254)
        Me.cmd_delete.Name = "cmd_delete"
        Me.cmd_delete.Size = New System.Drawing.Size(90, 28)
        Me.cmd_delete.TabIndex = 2
        Me.cmd_delete.Text = "&Delete"
        '
        'cmd_exit
        '
        Me.cmd_exit.Location = New System.Drawing.Point(218, 254)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(90, 28)
        Me.cmd_exit.TabIndex = 3
        Me.cmd_exit.Text = "E&xit"
        '
        'Name_Creation
        '
        Me.AcceptButton = Me.CMD_Save
        Me.ClientSize = New System.Drawing.Size(320, 294)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TXT_NAME)
        Me.Controls.Add(Me.LST_NAMES)
        Me.Controls.Add(Me.CMD_Save)
        Me.Controls.Add(Me.cmd_delete)
        Me.Controls.Add(Me.cmd_exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Name_Creation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TXT_NAME As System.Windows.Forms.TextBox
    Friend WithEvents LST_NAMES As System.Windows.Forms.ListBox
    Friend WithEvents CMD_Save As System.Windows.Forms.Button
    Friend WithEvents cmd_delete As System.Windows.Forms.Button
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
End Class
